' Edits one row of EDI_SETTINGS_MKSOFT_Predkontace, chosen by the ID given to the constructor,
' which loads it at once. Loading fills the supplier box (contact ID kept in Tag) and five account
' and VAT boxes from that row joined to the contact name view. When no row matches, it clears the
' supplier and fills defaults from the export settings instead. OK checks that a supplier was
' picked and then updates the row by ID; nothing here inserts. In add-new mode, Storno deletes the
' row with that ID, so only OK keeps it.
Imports Ixleza.Controls

''' <summary>
''' Editační formulář položky předkontace
''' </summary>
Public Class EditPredkontace

    ''' <summary>
    ''' ID editovaného záznamu
    ''' </summary>
    Private iID As Integer = -1

    ''' <summary>
    ''' Příznak zda se jedná o nový záznam
    ''' </summary>
    Private iAddNewMode As Boolean = False

    Sub New(ID As Integer, AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        iAddNewMode = AddNewMode
        ' Nacist must run after InitializeComponent because it writes to the text boxes, and after
        ' iID is set because its query filters on it.
        Nacist()
    End Sub

    ''' <summary>
    ''' Načtení editovaného záznamu
    ''' </summary>
    Private Sub Nacist()
        Dim SQL As String = "SELECT EDI_SETTINGS_MKSOFT_Predkontace.ID," _
                          & "EDI_SETTINGS_MKSOFT_Predkontace.IDKontakt," _
                          & " EDI_SETTINGS_MKSOFT_Predkontace.ZakladDane_MD," _
                          & " EDI_SETTINGS_MKSOFT_Predkontace.ZakladDane_DL," _
                          & " EDI_SETTINGS_MKSOFT_Predkontace.DPH_MD," _
                          & " EDI_SETTINGS_MKSOFT_Predkontace.DPH_DL," _
                          & " EDI_SETTINGS_MKSOFT_Predkontace.DPH_Typ," _
                          & " v_KONTAKTY_Nazev.Nazev " _
                          & "FROM EDI_SETTINGS_MKSOFT_Predkontace " _
                          & "LEFT JOIN V_KONTAKTY_NAZEV ON EDI_SETTINGS_MKSOFT_Predkontace.IDKontakt=v_KONTAKTY_Nazev.ID " _
                          & "WHERE EDI_SETTINGS_MKSOFT_Predkontace.ID=" & iID

        Dim cmd As New SqlClient.SqlCommand(SQL, Core.NETCore.Database.Connection)
        Dim result As SqlClient.SqlDataReader
        result = cmd.ExecuteReader()

        If result.Read() Then
            With txtNazevPartnera
                ' A NULL IDKontakt becomes "" through the concatenation, and Val("") gives 0, so
                ' Tag is 0 rather than -1 in that case.
                .Tag = Val(result("IDKontakt") & "")
                .Text = Trim(result("Nazev") & "")
            End With
            With txtZakladDane_MD
                .Text = Trim(result("ZakladDane_MD") & "")
            End With
            With txtZakladDane_DL
                .Text = Trim(result("ZakladDane_DL") & "")
            End With

            With txtDPH_MD
                .Text = Trim(result("DPH_MD") & "")
            End With
            With txtDPH_DL
                .Text = Trim(result("DPH_DL") & "")
            End With

            With txtDPH_Typ
                .Text = Trim(result("DPH_Typ") & "")
            End With


        Else
            ' Tag -1 is the marker that Verify treats as "no supplier chosen".
            With txtNazevPartnera
                .Tag = -1
                .Text = ""
            End With
            With txtZakladDane_MD
                .Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniZakladDane_MD
            End With
            With txtZakladDane_DL
                .Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniZakladDane_DL
            End With
            With txtDPH_MD
                .Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_MD
            End With
            With txtDPH_DL
                .Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_DL
            End With
            With txtDPH_Typ
                .Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_Typ
            End With
        End If

        ' Closes both the reader and the command after the read, on either branch.
        Core.NETCore.Database.Close(result, cmd)
    End Sub

    ''' <summary>
    ''' Kontrola vstupu
    ''' </summary>
    Private Function Verify() As Boolean
        ' Only the -1 marker is rejected; any other Tag value, including 0, passes.
        If txtNazevPartnera.Tag = -1 Then
            UI.MsgboxTranslated("Nevybrali jste dodavatele!", MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Uložení
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim SQL As String
        ' Text values go through CorrectSQLString inside quotes, and the contact ID goes through
        ' Val so it is always numeric. If no row has this ID, the UPDATE changes nothing.
        SQL = "UPDATE EDI_SETTINGS_MKSOFT_Predkontace SET" _
            & " IDKontakt=" & Val(txtNazevPartnera.Tag & "") _
            & ", ZakladDane_MD='" & Core.NETCore.Database.CorrectSQLString(txtZakladDane_MD.Text) & "'" _
            & ", ZakladDane_DL='" & Core.NETCore.Database.CorrectSQLString(txtZakladDane_DL.Text) & "'" _
            & ", DPH_MD='" & Core.NETCore.Database.CorrectSQLString(txtDPH_MD.Text) & "'" _
            & ", DPH_DL='" & Core.NETCore.Database.CorrectSQLString(txtDPH_DL.Text) & "'" _
            & ", DPH_Typ='" & Core.NETCore.Database.CorrectSQLString(txtDPH_Typ.Text) & "'" _
            & " WHERE ID=" & iID
        cmd = New System.Data.SqlClient.SqlCommand(SQL, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub

    Private Sub btnSelectPartner_Click(sender As Object, e As EventArgs) Handles btnSelectPartner.Click
        Dim frm As New Core.NETCore.Partneri.FrmSeznamPartneru
        frm.AcceptDoubleClick = False
        frm.GridSelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        frm.Nacist()
        frm.ShowDialog()
        ' Tag and Text change only when exactly one partner is selected, so closing the list
        ' without a choice keeps the previous supplier.
        If frm.SelectedIDs.Length = 1 Then
            With txtNazevPartnera
                .Tag = frm.SelectedIDs(0)
                .Text = Core.NETCore.Partneri.Partner.Nazev(frm.SelectedIDs(0))
            End With
        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' Verify runs before Ulozit, so nothing is written while the supplier is still unset.
        If Verify() = False Then Exit Sub
        Ulozit()
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        ' In edit mode, cancelling leaves the stored row untouched; only add-new mode deletes it.
        If iAddNewMode = True Then
            Dim cmd As New System.Data.SqlClient.SqlCommand("DELETE FROM EDI_SETTINGS_MKSOFT_Predkontace WHERE ID=" & iID, Core.NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        End If
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
