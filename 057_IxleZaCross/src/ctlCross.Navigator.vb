' Holds part of a cross-reference control: a search-mode enumeration, label filling for the
' selected record and the import it came from, and handlers for the navigator bar, combo boxes and
' history list. ImportInfo reads two tables in sequence, taking the import ID from the first row
' to look up the second. Navigator items are dispatched by key, and the import and export items
' are gated by access-right checks. Picking a history entry or changing a combo sends the user
' back to the search box.
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinGrid

Imports Ixleza.Controls
Imports Ixleza.Custom
Imports Ixleza.Data

Imports Core
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.Exporting
Imports Core.NETCore.UserInterface

Partial Public Class ctlCross
    Inherits UserControl

#Region "CustomControls"


    ''' <summary>
    ''' Values are explicit and do not follow declaration order (OEZnacka is 5, SkupinyVyrobce is
    ''' 8), so compare by member rather than by position.
    ''' </summary>
    Public Enum RezimyHledani
        OE = 1
        Skupina = 2
        OENazev = 3
        SkupinyNazev = 4
        SkupinyVyrobce = 8
        OEZnacka = 5
    End Enum

#End Region

#Region "Info o aktualnim importu"

    Private Sub ImportInfo(ByVal IDOem As Integer)
        Try
            Dim rs As New ADODB.Recordset
            Dim IDImp As Integer = -1
            ' An ID below 1 clears all four labels without querying.
            If IDOem < 1 Then
                Me.LblCislo.Text = ""
                Me.LblImport.Text = ""
                Me.LblUzivatel.Text = ""
                Me.LblDatumImportu.Text = ""
                Exit Sub
            End If

            '//ID Importu a info o OE
            rs.Open("SELECT * from CROSS_Oem WHERE ID=" & IDOem, CurrentConnection.mdCurrent.ADO, 2, 3)
            If rs.EOF = False Then
                ' Appending "" turns a database Null into an empty string, which Val reads as 0,
                ' so a missing import link falls into the clearing branch below.
                IDImp = Val(rs.Fields("ID_Import").Value & "")
                Me.LblCislo.Text = Trim(rs.Fields("OEM_Cislo").Value & "") & _
                                    " - " & NETCore.Produkty.Nazev.Nazev(Val(rs.Fields("ID_Nazev").Value & ""), False)
            End If
            rs.Close()


            ' LblCislo keeps the text set above; only the three import labels are cleared here.
            If IDImp < 1 Then
                Me.LblImport.Text = ""
                Me.LblUzivatel.Text = ""
                Me.LblDatumImportu.Text = ""
                Exit Sub
            End If

            '//Info o importu
            rs.Open("SELECT * from CROSS_Import where ID=" & IDImp, CurrentConnection.mdCurrent.ADO, 2, 3)
            If rs.EOF = False Then
                Me.LblImport.Text = Trim(rs.Fields("Nazev").Value & "")
                Me.LblUzivatel.Text = NETCore.Users.User.JmenoUzivatele(Val(rs.Fields("ID_Uzivatel").Value & ""), "")
                Me.LblDatumImportu.Text = Trim(rs.Fields("Datum").Value & "")
            Else
                Me.LblImport.Text = ""
                Me.LblUzivatel.Text = ""
                Me.LblDatumImportu.Text = ""
            End If
            rs.Close()

            rs = Nothing

        Catch ex As Exception
            ' Errors go to the shared handler, so labels may be left partly updated.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub cboRezim_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRezim.ValueChanged

        ' Selecting all the text lets the next keystrokes replace the previous query.
        Me.txtHledani.Focus()
        Me.txtHledani.SelectAll()

    End Sub

    Private Sub cboMetoda_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMetoda.ValueChanged
        Me.txtHledani.Focus()
        Me.txtHledani.SelectAll()
    End Sub

#End Region

#Region "Navigator"

    #Region "Funkce"

    Private Sub ebarNavigator_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles ebarNavigator.ItemClick

        ' Keys not listed here are ignored.
        Select Case e.Item.Key

            Case "export"
                If AccessRightManager.OveritOpravneni(225) = False Then Exit Sub

                DataExporter.ExportGrid(grd)

            Case "importOE"

                ' Both import items check the same right, 226.
                If AccessRightManager.OveritOpravneni(226) = False Then Exit Sub

                Dim f As New Cross.Import_OEM
                FormManager.Show(f, Me)

            Case "importRozklady"

                If AccessRightManager.OveritOpravneni(226) = False Then Exit Sub

                Dim f As New Cross.Import_Rozklady
                FormManager.Show(f, Me)

            Case "filtr"
                Dim frm As New Cross.frmFiltrOE(Me.iFilterSetting)
                ' The search reruns only when the dialog returns OK; the dialog is disposed either
                ' way.
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Call Me.Hledat()
                End If
                frm.Dispose()

            Case "znacky"

                Dim frm As New Cross.Get_Vyrobce
                ' Unlike the import forms, this form is added to the main form instead of going
                ' through FormManager.
                MainForm.GetNew.AddForm(frm)

        End Select

    End Sub

    #End Region

#End Region

#Region "Historie"

    Private Sub lstHistory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstHistory.SelectedIndexChanged

        ' Button state is refreshed before the selected entry is copied into the search box.
        Call SetTlacitka()

        Me.txtHledani.Text = lstHistory.SelectedItem
        Me.txtHledani.SelectAll()
    End Sub

#End Region

End Class
