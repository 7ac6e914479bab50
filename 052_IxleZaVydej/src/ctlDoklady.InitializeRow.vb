' Styles each row of the Grd document grid as the grid initializes it, using flag and count
' columns of that row. Named appearances are created in the grid layout the first time they are
' missing and then shared by every later row. Icons mark attachment and posting cells, and font
' and colour styles mark cancelled documents.
Imports System.Data.SqlClient
Imports Core
Imports Core.ODBC
Imports Core.ShareClass
Imports Core.Utils
Imports IxleZa.Vydej.Shared
Imports Infragistics.Win
Imports Core.InterModul
Imports IxleZa.Pokladna
Imports Core.Access
Imports Core.NETCore.UI
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Core.NETCore

Partial Public Class ctlDoklady
    Inherits System.Windows.Forms.UserControl

    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Each appearance is added only when its key is absent, so later rows reuse the same
            ' objects and no duplicate key is added.
            If Not Grd.DisplayLayout.Appearances.Exists("PocetPriloh") Then
                Dim appear As New Infragistics.Win.Appearance("PocetPriloh")
                appear.Image = My.Resources.attachment_16
                appear.ImageHAlign = HAlign.Center
                Grd.DisplayLayout.Appearances.Add(appear)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("JePodepsano") Then
                Dim appear As New Infragistics.Win.Appearance("JePodepsano")
                appear.Image = My.Resources.lock_16
                appear.ImageHAlign = HAlign.Center
                Grd.DisplayLayout.Appearances.Add(appear)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("Stornovano") Then
                Dim appear As New Infragistics.Win.Appearance("Stornovano")
                appear.FontData.Strikeout = DefaultableBoolean.True
                appear.FontData.Italic = DefaultableBoolean.True
                appear.ForeColor = Color.Crimson
                Grd.DisplayLayout.Appearances.Add(appear)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("StornoDokladRow") Then
                Dim appear As New Infragistics.Win.Appearance("StornoDokladRow")
                appear.ForeColor = Color.DarkGray
                Grd.DisplayLayout.Appearances.Add(appear)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("StornoDokladCell") Then
                Dim appear As New Infragistics.Win.Appearance("StornoDokladCell")
                appear.ForeColor = Color.Crimson
                Grd.DisplayLayout.Appearances.Add(appear)
            End If
            ' The attachment icon goes on the Prilohy cell only when the attachment count is
            ' nonzero.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("PocetPriloh")
            End If
            ' Appending "" before Val turns a null value into "" and so 0, and a flag counts as
            ' set only when it parses to exactly 1.
            If Val(e.Row.Cells("JeZauctovano").Value & "") = 1 Then
                e.Row.Cells("Zauctovano").Appearance = Grd.DisplayLayout.Appearances("JePodepsano")
            End If

            ' A row with Je_Storno = 1 gets strike-through, italic crimson text.
            If Val(e.Row.Cells("Je_Storno").Value & "") = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("Stornovano")
            End If
            ' This check runs after the Je_Storno check, so when both flags are 1 the grey row
            ' appearance replaces the strike-through one. Only the document-number cell stays
            ' crimson.
            If Val(e.Row.Cells("StornoDoklad").Value & "") = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("StornoDokladRow") 'https://www.infragistics.com/community/forums/p/33749/200122.aspx#200122
                e.Row.Cells("Cislo_Dokladu").Appearance = Grd.DisplayLayout.Appearances("StornoDokladCell")
            End If
        Catch ex As Exception
            ' Any error, such as a missing column, goes to the shared error handler instead of
            ' propagating out of the grid event.
            Call ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
