' Shows one person of a contact, loading the row from SYSTEM_Kontakty_Osoby into the controls and
' writing every field back with a single UPDATE when the base form raises its save event. The
' constructor stores the record ID and the parent contact ID and sets the open mode, then loads.
' The base form's events drive validation, saving and, for a cancelled new record, deleting the
' person row and its contact-list rows. The lookup buttons open a code list picker and refill
' their combo with the chosen entry.
Imports Core
Imports Ixleza.Controls
Imports Ixleza.Controls.Enums
Public Class frmKartaOsoby
    ''' <summary>
    ''' Parent contact ID, -1 until the constructor sets it. The phones control gets it on load, and
    ''' Ulozit writes it to ID_Kontakt.
    ''' </summary>
    Dim iIDKontakt As Integer = -1
    Sub New(ID As Integer, IDKontakt As Integer, AddNewMode As Boolean)
        ' Tento volání je požadováno návrhářem.
        InitializeComponent()

        Me.ID = ID
        iIDKontakt = IDKontakt
        ' OpenMode is set before Nacist, so it is already in place while the controls are being
        ' filled.
        If AddNewMode = True Then OpenMode = OpenModeList.AddMode Else OpenMode = OpenModeList.EditMode
        Nacist()
        ' Přidejte všechny inicializace za voláním InitializeComponent().

    End Sub
    Private Sub Nacist()
        ' If no row matches ID, Read returns False and the fields keep their defaults. The phones
        ' list and attachments still load.
        Dim Cmd As New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Osoby where ID=" & ID, NETCore.Database.Connection)
        Dim RD As SqlClient.SqlDataReader = Nothing
        Try
            ' The title lists are filled first, and the stored titles are then put in as plain
            ' Text rather than chosen by ID.
            NETCore.Ciselniky.Ciselnik.FillList(30, CboTitulPred, 1)
            NETCore.Ciselniky.Ciselnik.FillList(30, CboTitulZa, 1)
            AX_Kontakty_Telefony1.Nacist(iIDKontakt, ID, AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaOsoby)
            RD = Cmd.ExecuteReader
            If RD.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' text columns show as blank.
                CboTitulPred.Text = Trim(RD.Item("TitulPred") & "")
                TxtJmeno.Text = Trim(RD.Item("Jmeno") & "")
                TxtPrijmeni.Text = Trim(RD.Item("Prijmeni") & "")
                CboTitulZa.Text = Trim(RD.Item("TitulZa") & "")
                TxtOsloveni.Text = Trim(RD.Item("Osloveni") & "")
                ' These lists are filled inside the read, with the stored ID passed through Val. A
                ' null or empty ID column gives 0.
                NETCore.Ciselniky.Ciselnik.FillList(15, CboFunkce, 1, Val(RD.Item("ID_Funkce") & ""), True)
                NETCore.Ciselniky.Ciselnik.FillList(16, CboFunkceVykonna, 1, Val(RD.Item("ID_FunkceVykonna") & ""), True)
                NETCore.Ciselniky.Ciselnik.FillList(21, CboOddeleni, 1, Val(RD.Item("ID_Oddeleni") & ""), True)
                NETCore.WorldRegions.UI.FillListOfSupportedLanguages(CboJazyk, Val(RD.Item("ID_Jazyk") & ""), True, TSaver.TranslateObject("(není)"))
                ' Only 1 selects Option1. Any other value, including null or 0, selects Option2,
                ' which Ulozit then saves as 2.
                If Val(RD.Item("Pohlavi") & "") = 1 Then
                    Option1.Checked = True
                Else
                    Option2.Checked = True
                End If
                ' Val gives 0, 1 or 2, which map to Unchecked, Checked and Indeterminate. A null
                ' column gives Unchecked.
                ChkPosilatPostu.CheckState = Val(RD.Item("PosilatPostu") & "")
                ChkPosilatSMS.CheckState = Val(RD.Item("PosilatSMS") & "")
                ChkTisknoutJmeno.CheckState = Val(RD.Item("TisknoutJmenoNaStitek") & "")
                DT_Narozeni.Value = RD.Item("DatumNarozeni")
                TxtPoznamky.Text = Trim(RD.Item("Poznamky") & "")

                txtNPLogin.Text = Trim(RD.Item("NPLogin") & "")
                txtNPPassword.Text = Trim(RD.Item("NPPassword") & "")
                ' Only a stored 1 checks these boxes. Ulozit writes them back as 1 or 0.
                chkAllowTaskPayment.Checked = IIf(Val(RD.Item("NPAllowPayment") & "") = 1, True, False)
                chkNPSendEmail.Checked = IIf(Val(RD.Item("NPSendEmail") & "") = 1, True, False)
                txtNPEmail.Text = Trim(RD.Item("NPContactEmail") & "")
                txtNPTelefon.Text = Trim(RD.Item("NPContactMobile") & "")
            End If
            ' Runs outside the If, so attachments load by ID even when no person row was found.
            ImageView1.Nacist(ID, Core.IO.Files.Enums.AttachDocType.cnt_dctPartner_KartaOsoby)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error, closing the reader and the command.
            NETCore.Database.Close(RD, Cmd)
        End Try
    End Sub
    Private Sub Ulozit()
        Dim OptionPohlavi As Integer
        ' The two radio buttons map to 1 and 2, matching what Nacist reads back.
        If Option1.Checked Then OptionPohlavi = 1 Else OptionPohlavi = 2
        ' Text fields go through CorrectSQLString with a per-column number (50, 255, 150 or 15).
        ' Check boxes go through Val, so Checked becomes 1. Poznamky is the only value sent as a
        ' parameter, and it gets no length argument.
        Dim Cmd As New SqlClient.SqlCommand("UPDATE SYSTEM_KONTAKTY_OSOBY SET ID_Kontakt=" & iIDKontakt & ", " &
                                            "TitulPred='" & NETCore.Database.CorrectSQLString(Trim(CboTitulPred.Text), 50) & "', " &
                                            "Jmeno='" & NETCore.Database.CorrectSQLString(Trim(TxtJmeno.Text), 255) & "', " &
                                            "Prijmeni='" & NETCore.Database.CorrectSQLString(Trim(TxtPrijmeni.Text), 255) & "', " &
                                            "TitulZa='" & NETCore.Database.CorrectSQLString(Trim(CboTitulZa.Text), 50) & "', " &
                                            "Osloveni='" & NETCore.Database.CorrectSQLString(Trim(TxtOsloveni.Text), 50) & "', " &
                                            "Pohlavi=" & OptionPohlavi & ", " &
                                            "ID_Funkce=" & Val(CboFunkce.SelectedItem.DataValue) & ", " &
                                            "ID_FunkceVykonna=" & Val(CboFunkceVykonna.SelectedItem.DataValue) & ", " &
                                            "ID_Oddeleni=" & Val(CboOddeleni.SelectedItem.DataValue) & ", " &
                                            "ID_Jazyk=" & Val(CboJazyk.SelectedItem.DataValue) & ", " &
                                            "PosilatPostu=" & Val(ChkPosilatPostu.CheckState) & ", " &
                                            "PosilatSMS=" & Val(ChkPosilatSMS.CheckState) & ", " &
                                            "TisknoutJmenoNaStitek=" & Val(ChkTisknoutJmeno.CheckState) & ", " &
                                            "DatumNarozeni=" & NETCore.Database.cSQLDat(DT_Narozeni.Value) & ", " & "" & "NPLogin='" & NETCore.Database.CorrectSQLString(Trim(txtNPLogin.Text), 50) & "', " &
                                            "NPPassword='" & NETCore.Database.CorrectSQLString(Trim(txtNPPassword.Text), 50) & "', " &
                                            "NPAllowPayment=" & IIf(chkAllowTaskPayment.Checked, 1, 0) & ", " &
                                            "NPSendEmail=" & IIf(chkNPSendEmail.Checked, 1, 0) & ", " &
                                            "NPContactEmail='" & NETCore.Database.CorrectSQLString(Trim(txtNPEmail.Text), 150) & "', " &
                                            "NPContactMobile='" & NETCore.Database.CorrectSQLString(Trim(txtNPTelefon.Text), 15) & "', " &
                                            "" &
                                            "Poznamky=@Poznamky where ID = " & ID,
                                            NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@Poznamky", Trim(TxtPoznamky.Text))
        ' There is no Try here, so a failing UPDATE raises its exception to the code that raised
        ' OnSaveForm.
        Cmd.ExecuteNonQuery()
        NETCore.Database.Close(Cmd)
    End Sub
    Private Sub Txt_TextChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles TxtPrijmeni.TextChanged, TxtJmeno.TextChanged, CboTitulZa.TextChanged, CboTitulPred.TextChanged
        ' The caption joins the title, name, surname and title fields with single spaces and does
        ' not trim them. With no titles, "A B" becomes " A B ".
        ICaptionEditForm1.Description = CboTitulPred.Text & " " & TxtJmeno.Text & " " & TxtPrijmeni.Text & " " & CboTitulZa.Text
        TextDescription = CboTitulPred.Text & " " & TxtJmeno.Text & " " & TxtPrijmeni.Text & " " & CboTitulZa.Text
    End Sub
    Private Sub BtnCis_TitulPred_Click(sender As System.Object, e As System.EventArgs) Handles BtnCis_TitulPred.Click
        ' Both title buttons open list 30. A cn_ID of -1 means nothing was picked, so the combo is
        ' left as it was.
        Dim APID As Core.CoreOld.structure_CntrResponse = Ciselniky.Ciselnik.GetCiselnik(30, 1, Nothing, "")
        If APID.cn_ID <> -1 Then NETCore.Ciselniky.Ciselnik.FillList(30, CboTitulPred, 1, APID.cn_ID)
    End Sub
    Private Sub BtnCis_TitulZa_Click(sender As System.Object, e As System.EventArgs) Handles BtnCis_TitulZa.Click
        Dim APID As Core.CoreOld.structure_CntrResponse = Ciselniky.Ciselnik.GetCiselnik(30, 1, Nothing, "")
        If APID.cn_ID <> -1 Then NETCore.Ciselniky.Ciselnik.FillList(30, CboTitulZa, 1, APID.cn_ID)
    End Sub
    Private Sub BtnCis_Funkce_Click(sender As System.Object, e As System.EventArgs) Handles BtnCis_Funkce.Click
        ' Unlike the title buttons, this passes the combo's current DataValue as the second
        ' argument.
        Dim APID As Core.CoreOld.structure_CntrResponse = Ciselniky.Ciselnik.GetCiselnik(15, CboFunkce.SelectedItem.DataValue, Nothing, "")
        If APID.cn_ID <> -1 Then NETCore.Ciselniky.Ciselnik.FillList(15, CboFunkce, 1, APID.cn_ID)
    End Sub
    Private Sub BtnCis_FunkceVykonna_Click(sender As System.Object, e As System.EventArgs) Handles BtnCis_FunkceVykonna.Click
        Dim APID As Core.CoreOld.structure_CntrResponse = Ciselniky.Ciselnik.GetCiselnik(16, CboFunkceVykonna.SelectedItem.DataValue, Nothing, "")
        If APID.cn_ID <> -1 Then NETCore.Ciselniky.Ciselnik.FillList(16, CboFunkceVykonna, 1, APID.cn_ID)
    End Sub
    Private Sub BtnCis_Oddeleni_Click(sender As System.Object, e As System.EventArgs) Handles BtnCis_Oddeleni.Click
        Dim APID As Core.CoreOld.structure_CntrResponse = Ciselniky.Ciselnik.GetCiselnik(21, CboOddeleni.SelectedItem.DataValue, Nothing, "")
        If APID.cn_ID <> -1 Then NETCore.Ciselniky.Ciselnik.FillList(21, CboOddeleni, 1, APID.cn_ID)
    End Sub
    Private Sub Add_Osoba_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Focus goes to the first title each time the form is activated, not only on first show.
        CboTitulPred.Focus()
    End Sub

    Private Sub frmKartaOsoby_OnDeleteNewCanceled() Handles MyBase.OnDeleteNewCanceled
        ' Deletes the person row first, then its rows in SYSTEM_Kontakty_Osoby_SeznamKontaktu
        ' linked by OsobaID. Errors go to the shared handler, and Finally closes the command.
        Dim Cmd As New Core.IxlezaSQLCommand
        Try
            Cmd.CommandText = "DELETE SYSTEM_Kontakty_Osoby where ID=" & ID
            Cmd.ExecuteNonQuery()
            Cmd.CommandText = "DELETE SYSTEM_Kontakty_Osoby_SeznamKontaktu where OsobaID=" & ID
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Sub

    Private Sub frmKartaOsoby_OnSaveForm() Handles MyBase.OnSaveForm
        Ulozit()
    End Sub

    Private Sub frmKartaOsoby_OnValidateForm(ByRef Valid As Boolean) Handles MyBase.OnValidateForm
        ' The surname is the only required field. A blank or all-space surname shows message 596,
        ' moves focus there and fails validation.
        If Trim(TxtPrijmeni.Text) = "" Then
            UI.MsgboxTranslated(596, MsgBoxStyle.Information)
            TxtPrijmeni.Focus()
            Valid = False
            Exit Sub
        End If
        Valid = True
    End Sub

    Private Sub IxlezaCaptionForm1_AutoSizeChanged(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub IFormNavigator1_ItemClick(sender As Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles IFormNavigator1.ItemClick
        ' The navigator item's Key must equal a tab key in tbPhones_Customer, because the tab is
        ' looked up by that key.
        tbPhones_Customer.Tabs.Item(e.Item.Key).Selected = True
    End Sub

End Class
