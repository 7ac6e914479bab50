' Formats each row of the document-items grid as the grid initializes it. Named appearances are
' registered once on the grid layout and then shared by all rows. Each row's flag and ID cells
' decide its colour, whether it can be edited, its status icon, which link cells are visible, and
' how the goods code is shown. Any exception goes to ErrorHandler.HandleErr instead of propagating
' out of the grid event.
Imports Core.Clients.Partneri
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Core
Imports Core.NETCore.UI
Imports Ixleza.FiskalniModul

Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

#Region "Local"


#Region "Grid"

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' This handler runs for every row, so each appearance is created only when its key is
            ' missing. The later rows then reuse the one instance already in the layout.
            If Grd.DisplayLayout.Appearances.Exists("R_Zaokrouhleni") = False Then
                Dim appr As New Infragistics.Win.Appearance("R_Zaokrouhleni")
                appr.ForeColor = Color.Gray
                Grd.DisplayLayout.Appearances.Add(appr)
            End If
            If Grd.DisplayLayout.Appearances.Exists("C_OK") = False Then
                Dim appr As New Infragistics.Win.Appearance("C_OK")
                appr.Image = My.Resources.ok_16_2
                Grd.DisplayLayout.Appearances.Add(appr)
            End If
            If Grd.DisplayLayout.Appearances.Exists("C_OK2") = False Then
                Dim appr As New Infragistics.Win.Appearance("C_OK2")
                appr.Image = My.Resources.ok_16_2
                appr.ForeColor = Color.Gray
                Grd.DisplayLayout.Appearances.Add(appr)
            End If
            If Grd.DisplayLayout.Appearances.Exists("C_Warn") = False Then
                Dim appr As New Infragistics.Win.Appearance("C_Warn")
                appr.Image = My.Resources.Warning_16
                Grd.DisplayLayout.Appearances.Add(appr)
            End If

            If Grd.DisplayLayout.Appearances.Exists("C_AST_PLUS") = False Then
                Dim appr As New Infragistics.Win.Appearance("C_AST_PLUS")
                appr.ForeColor = Color.Green
                Grd.DisplayLayout.Appearances.Add(appr)
            End If

            If Grd.DisplayLayout.Appearances.Exists("C_AST_MINUS") = False Then
                Dim appr As New Infragistics.Win.Appearance("C_AST_MINUS")
                appr.ForeColor = Color.Red
                Grd.DisplayLayout.Appearances.Add(appr)
            End If

            ' Cell values are joined with "" before Val, so Nothing or DBNull becomes an empty
            ' string, which Val reads as 0. For example, a null Je_Zaokrouhleni counts as not a
            ' rounding row. Rounding rows are greyed, read-only, and skip all the stock-intake
            ' status logic below.
            If Val(e.Row.Cells("Je_Zaokrouhleni").Value & "") = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances.Item("R_Zaokrouhleni")
                e.Row.Activation = Activation.NoEdit
            Else
                ' For items flagged for stock intake, CisloVydejky is visible only when
                ' ID_Prijemka is above 0. Stav shows the check icon once PrijmutoNaSklad is 1 and
                ' the warning icon otherwise.
                If Val(e.Row.Cells("PrijmoutNaSklad").Value & "") = 1 Then
                    If Val(e.Row.Cells("ID_Prijemka").Value & "") > 0 Then
                        e.Row.Cells("CisloVydejky").Hidden = False
                    Else
                        e.Row.Cells("CisloVydejky").Hidden = True
                    End If
                    If Val(e.Row.Cells("PrijmutoNaSklad").Value & "") = 1 Then
                        e.Row.Cells("Stav").Appearance = Grd.DisplayLayout.Appearances("C_OK")
                    Else
                        e.Row.Cells("Stav").Appearance = Grd.DisplayLayout.Appearances("C_Warn")
                    End If
                Else
                    ' Items not flagged for intake always hide CisloVydejky and get the grey check
                    ' in Stav.
                    e.Row.Cells("CisloVydejky").Hidden = True
                    e.Row.Cells("Stav").Appearance = Grd.DisplayLayout.Appearances("C_OK2")
                End If
            End If

            ' A null or zero ID_Objednavka hides the Objednavka cell, and only a positive ID shows
            ' it.
            If Val(e.Row.Cells("ID_Objednavka").Value & "") > 0 Then
                e.Row.Cells("Objednavka").Hidden = False
            Else
                e.Row.Cells("Objednavka").Hidden = True
            End If

            ' Types 9 and 10 grey the row text, colour Kod_Zbozi green or red, and replace its
            ' value with the trimmed Kod_AST plus a suffix. For example, "A12 " becomes
            ' "A12-AST(+)" for type 9. Every other type leaves the row as set above.
            Select Case Val(e.Row.Cells("ID_Typ").Value & "")
                Case 9
                    e.Row.Appearance.ForeColor = Color.DimGray
                    e.Row.Cells("Kod_Zbozi").Appearance = Grd.DisplayLayout.Appearances("C_AST_PLUS")
                    e.Row.Cells("Kod_Zbozi").Value = Trim(CStr(e.Row.Cells("Kod_AST").Value)) & "-AST(+)"
                Case 10
                    e.Row.Appearance.ForeColor = Color.DimGray
                    e.Row.Cells("Kod_Zbozi").Appearance = Grd.DisplayLayout.Appearances("C_AST_MINUS")
                    e.Row.Cells("Kod_Zbozi").Value = Trim(CStr(e.Row.Cells("Kod_AST").Value)) & "-AST(-)"
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#End Region

End Class
