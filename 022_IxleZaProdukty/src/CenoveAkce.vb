' Lists price promotions from SKLAD_Produkty_Akce in a grid and runs the toolbar actions on the
' selected rows: add, edit, delete, refresh, newsletter and export. Nacist builds the base query,
' lets IxlezaCaption1 append its search and date filters, loads the grid and then recalculates
' which toolbar buttons are enabled. Selection changes and reloads both go through Set_Tlacitka,
' so the Edit and Delete states always follow the current selection. Delete removes each promotion
' together with its item rows in SKLAD_Produkty_Akce_Polozky.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls

Public Class CenoveAkce

    ''' <summary>
    ''' The field names given to the caption match the column aliases in the Nacist query, so the
    ''' filter conditions it generates refer to existing columns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        IxlezaCaption1.AddDateColumn("Platnost od", "Datum_Od")
        IxlezaCaption1.AddDateColumn("Platnost do", "Datum_Do")
        IxlezaCaption1.AddSearchColumn("Název akce", "Nazev")
        IxlezaCaption1.AddSearchColumn("Popis", "Popis")
    End Sub

    Public Sub Nacist()

        Try

            Dim QRY As String

            ' When Datum_Do is NULL, a NULL Datum_Od shows as the current date, so open-ended
            ' promotions always show a start. When Datum_Do is set, a NULL Datum_Od stays NULL. A
            ' NULL DestUserType counts as 1, and values other than 1 to 3 give an empty group
            ' text. A NULL OnlyOnStock counts as 0.
            QRY = "SELECT      ID,             " & _
                  "						CASE WHEN Datum_Do IS NULL THEN ISNULL(Datum_Od, GETDATE()) ELSE Datum_Od END as Datum_Od, " & _
                  "						Datum_Do, " & _
                  "						Nazev,  " & _
                  "						Popis, " & _
                  "						CASE " & _
                  "						WHEN isnull(DestUserType,1)=" & 1 & " THEN 'Všichni uživatelé' " & _
                  "						WHEN isnull(DestUserType,1)=" & 2 & " THEN 'Jen registrovaní' " & _
                  "						WHEN isnull(DestUserType,1)=" & 3 & " THEN 'Jen neregistrovaní' " & _
                  "						ELSE '' END as CilovaSkupina, " & _
                  "						CASE WHEN isnull(OnlyOnStock,0) = 1 THEN 'Do vyprodání' ELSE '' END as Info FROM			SKLAD_Produkty_Akce with (nolock) " & _
                  "						"


            ' The text filter is applied first and the date filter second, each rewriting the
            ' query returned by the step before. The base query has no ORDER BY, so the filters
            ' can be added to its end.
            QRY = IxlezaCaption1.SQL_GetTextQry(QRY)
            QRY = IxlezaCaption1.SQL_GetDateQry(QRY)

            ' Wrapping the filtered query as the derived table DTBLORDER puts ORDER BY ID after
            ' any filter conditions, whatever form those conditions take.
            QRY = "SELECT * from (" & QRY & ") DTBLORDER ORDER BY ID "


            Grd.LoadData(QRY, True)

            ' A reload can change the selection, so the button states are recalculated here.
            Set_Tlacitka()

        Catch ex As Exception
            ' Exceptions are passed to ErrorHandler with the current method and are not rethrown
            ' to the caller.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())

        End Try
        

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            ' Column 0 is ID, the first column in the select list; it stays in the row data for
            ' the toolbar actions but is not shown.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(118)
            Grd.DisplayLayout.Bands(0).Columns("Popis").Header.Caption = Translator.LocalizedString(119)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Header.Caption = Translator.LocalizedString(120)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Header.Caption = Translator.LocalizedString(121)
            Grd.DisplayLayout.Bands(0).Columns("CilovaSkupina").Header.Caption = "Cílová skupina"

            Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Popis").Format = ""
            ' Dates are shown as day.month.year, for example 05.03.2024.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Format = "dd.MM.yyyy"

            Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Popis").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Width = 70
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Width = 70
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = 250
            Grd.DisplayLayout.Bands(0).Columns("CilovaSkupina").Width = 120


            ' Called after the defaults above are set.
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SDTRSD555TJERdfgddK-SD41FSDDR365465SDFTDGFJSDFsd5789ERWQT-564")

        Catch

            ' Unlike the other handlers, this one reports the failure through a translated message
            ' box showing Err.Description.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


        Catch

        End Try
    End Sub

    ''' <summary>
    ''' One selected row enables Edit and Delete, several enable only Delete, and none disables
    ''' both. For example, three selected rows give Edit off and Delete on.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 1 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            If Grd.Selected.Rows.Count > 1 Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Edit"


                    ' Edit works on the first selected row only; the button is enabled only when
                    ' exactly one row is selected.
                    Dim FRM_Akce As New frmAkce(Grd.Selected.Rows(0).Cells("ID").Value, False)
                    FRM_Akce.Show(Me.ParentForm)

                    Nacist()

                Case "Add"


                    ' A new ID is reserved from Database.NewID before the form opens and is passed
                    ' with True, while Edit passes an existing ID with False.
                    Dim FRM_Akce As New frmAkce(Database.NewID("SKLAD_Produkty_Akce"), True)
                    FRM_Akce.Show(Me.ParentForm)

                    Nacist()


                Case "Delete"

                    Dim QT As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(820), MsgBoxStyle.YesNo, Nothing, "")

                    If QT = MsgBoxResult.Yes Then

                        ' One command is reused for every selected row. Its parameters are cleared
                        ' on each pass so that @ID is added only once.
                        Dim CMND As New SqlClient.SqlCommand

                        CMND.Connection = Database.Connection


                        Try

                            For i = 0 To Grd.Selected.Rows.Count - 1
                                CMND.Parameters.Clear()
                                CMND.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)

                                ' The promotion row is deleted first and then its items, both
                                ' matched on the same @ID value.
                                CMND.CommandText = "DELETE FROM SKLAD_Produkty_Akce WHERE ID=@ID"
                                CMND.ExecuteNonQuery()

                                CMND.CommandText = "DELETE FROM SKLAD_Produkty_Akce_Polozky WHERE ID_Akce=@ID"
                                CMND.ExecuteNonQuery()

                            Next


                        Catch ex As Exception
                              ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())

                        Finally
                            ' The command is handed to Database.Close whether the deletes
                            ' succeeded or failed.
                            Database.Close(CMND)
                        End Try


                        ' The grid reloads even after a failed delete, so it shows what actually
                        ' remains.
                        Nacist()
                    End If


                Case "Refresh"

                    Nacist()

                Case "SendNewsletter"
                    ' The selected IDs are joined with commas; IDs 4, 9 and 12 give "4,9,12". With
                    ' no selection, an empty string is passed.
                    Dim vIDs As String = ""
                    Dim i As Integer
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        If i = 0 Then
                            vIDs = vIDs & Grd.Selected.Rows(i).Cells("ID").Value.ToString()

                        Else
                            vIDs = vIDs & "," & Grd.Selected.Rows(i).Cells("ID").Value.ToString()
                        End If
                    Next
                    Dim FRM_Newsletter As New frmNewsletter(vIDs)
                    FRM_Newsletter.Show(Me.ParentForm)

                    Nacist()
                Case "Export"

                    ' Exports the grid as it is currently loaded and filtered.
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            End Select


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Every search from the caption reloads the data with the new filter values.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Takes the ID from Grd.SelectedID instead of the selected row's cell, and does not reload
    ''' afterwards, unlike the toolbar Edit.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Dim FRM_Akce As New frmAkce(Grd.SelectedID, False)
        FRM_Akce.Show(Me.ParentForm)
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
