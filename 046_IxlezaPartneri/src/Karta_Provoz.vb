' Edit form for one establishment row in SYSTEM_Kontakty that belongs to a partner. The
' constructor stores the row ID, the partner ID and the add-new flag, then calls Nacist, which
' fills the lookup lists and child contact controls and copies the row's columns into the editors.
' Closing is where the outcome is decided: an OK close is validated and written back by Ulozit,
' while any other close in add-new mode deletes the row again. The remaining buttons open lookups,
' print and related dialogs; some of them first pass an access-right check.
Imports System.Data.SqlClient
Imports InterfaceDefinition
Imports Ixleza.Controls
Imports System.ComponentModel

Public Class Karta_Provoz : Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Read only in the Closing handler. When it is True, any close without an OK result deletes
    ''' the record through Partner.Delete.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' The ID is stored in the base form's ID member, which every query, save and child dialog here
    ''' reads. It must therefore be set before Nacist runs, and Loaded is set only after loading has
    ''' finished.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()

        Me.ID = ID
        iIDPartner = IDPartner
        Me.AddNewMode = AddNewMode

        ' Uses iIDPartner, so the partner ID must be assigned before this line.
        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        Nacist()
        Loaded = True
    End Sub

    ''' <summary>
    ''' Appends rows of type 424 for the current ID to the given combo, with ID as the value and
    ''' ObsahKontaktu as the text. Existing items are kept, so a second call adds them again.
    ''' </summary>
    Sub FillCombo(ByVal cbox As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim sqlCmd As New SqlCommand("SELECT ID,ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID = 424 and KontaktID=@KontaktID", Core.NETCore.Database.Connection)
        sqlCmd.Parameters.AddWithValue("@KontaktID", ID)
        Dim rd As SqlDataReader = sqlCmd.ExecuteReader

        While rd.Read
            cbox.Items.Add(rd("ID"), rd("ObsahKontaktu"))
        End While

        Core.NETCore.Database.Close(rd, sqlCmd)
    End Sub

    Private Loaded As Boolean = False
    ''' <summary>
    ''' Stays -1 until the constructor runs. It supplies the caption, the payment type passed when
    ''' the transport list is filled, and the print dialog argument.
    ''' </summary>
    Private iIDPartner As Integer = -1

    Private Sub Nacist()
        Try

            Core.NETCore.Partneri.UI.GetList_SkupinyObjednavek(cboSkupinaObjednavek)

            Synaptic_Kontakty_Osoby1.Nacist(ID)
            AX_Kontakty_Telefony1.Nacist(ID, AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy)
            ' Only the first matching row is read. If no row matches, every field stays empty and
            ' the transport combo is not filled at all.
            Dim sqlCmd As New SqlCommand("SELECT * from SYSTEM_Kontakty where ID=@ID", Core.NETCore.Database.Connection)
            sqlCmd.Parameters.AddWithValue("@ID", ID)
            Dim reader As SqlDataReader = sqlCmd.ExecuteReader

            Try
                If reader.Read Then
                    ' The pattern Val(x & "") turns DBNull into "" and then into 0, so NULL
                    ' columns load as 0 or as empty text. Here the stored Doprava_Ostatni_Val is
                    ' the preselected transport service.
                    Core.NETCore.Dopravy.Doprava.ListOfDopravniSluzby(CboDoprava, Val(reader.Item("Doprava_Ostatni_Val") & ""), True, False, True, Core.NETCore.Partneri.Partner.PaymentType(iIDPartner), " ", False)
                    TxtNazevFirmy.Text = Trim(reader.Item("NazevFirmy") & "")
                    TxtZkratka.Text = Trim(reader.Item("ZaraditJako") & "")
                    TxtUlice.Text = reader.Item("Ulice") & ""
                    txtMesto.Text = Trim(reader.Item("Mesto") & "")
                    TxtPsc.Text = Trim(reader.Item("PSC") & "")
                    TxtKraj.Text = Trim(reader.Item("Kraj") & "")
                    ' The Tag holds the numeric country ID and the Text holds its display name.
                    ' ValidateForm and Ulozit read only the Tag.
                    TxtStat.Tag = Val(reader.Item("Stat") & "")
                    TxtStat.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(reader.Item("Stat") & ""))
                    TxtPoznamky1.Text = Trim(reader.Item("Poznamka_1") & "")
                    TxtPoznamka2.Text = Trim(reader.Item("Poznamka_2") & "")
                    TxtStaniceUrceni.Text = Trim(reader.Item("dpr_StaniceUrceni") & "")
                    cboSkupinaObjednavek.Text = Trim(reader.Item("Objednavky_Skupina") & "")
                    ' A box is checked only when the column equals exactly 1. NULL, 0 or a value
                    ' such as 2 all give an unchecked box, which Ulozit then saves back as 0.
                    ChkIndivPrices.Checked = IIf(Val(reader.Item("Price_EnableCustom") & "") = 1, True, False)
                    chkGEIS_D12.Checked = IIf(Val(reader.Item("GEIS_D12") & "") = 1, True, False)
                    chkGEIS_SMSAvizo.Checked = IIf(Val(reader.Item("GEIS_SMSAvizo") & "") = 1, True, False)
                    chkGEIS_TelAvizo.Checked = IIf(Val(reader.Item("GEIS_TelAvizo") & "") = 1, True, False)
                End If

            Finally
                ' Runs even when reading a column throws, so the reader and command are closed
                ' before the exception reaches the outer Catch.
                Core.NETCore.Database.Close(reader, sqlCmd)
            End Try
            ' Called after loading so that btnCeny matches the loaded individual-prices flag.
            SetTlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the row with this ID and never inserts. If no row matches, ExecuteNonQuery affects 0
    ''' rows and raises no error, and its exceptions are not caught here.
    ''' </summary>
    Public Sub Ulozit()
        Dim sqlCmd As New SqlCommand("UPDATE SYSTEM_Kontakty SET " & _
                                     "NazevFirmy=@NazevFirmy, " & _
                                     "ZaraditJako=@ZaraditJako , " & _
                                     "Ulice=@Ulice, " & _
                                     "Mesto=@Mesto, " & _
                                     "PSC=@PSC, " & _
                                     "Kraj=@Kraj, " & _
                                     "Stat=@Stat, " & _
                                     "Price_EnableCustom=@Price_EnableCustom, " & _
                                     "GEIS_D12=@GEIS_D12, " & _
                                     "GEIS_SMSAvizo=@GEIS_SMSAvizo, " & _
                                     "GEIS_TelAvizo=@GEIS_TelAvizo, " & _
                                     "Doprava_Ostatni=@Doprava_Ostatni, " & _
                                     "Doprava_Ostatni_Val=@Doprava_Ostatni_Val, " & _
                                     "Objednavky_Skupina=@Objednavky_Skupina, " & _
                                     "Poznamka_1=@Poznamka_1, " & _
                                     "Poznamka_2=@Poznamka_2, " & _
                                     "dpr_StaniceUrceni=@dpr_StaniceUrceni " & _
                                     "where ID = @ID", Core.NETCore.Database.Connection)
        ' Each text is cut to a fixed length before it is written. For example, a 300-character
        ' company name is saved as its first 250 characters.
        sqlCmd.Parameters.AddWithValue("@NazevFirmy", Strings.Left(TxtNazevFirmy.Text, 250))
        sqlCmd.Parameters.AddWithValue("@ZaraditJako", Strings.Left(TxtZkratka.Text, 50))
        sqlCmd.Parameters.AddWithValue("@Ulice", Strings.Left(TxtUlice.Text, 100))
        sqlCmd.Parameters.AddWithValue("@Mesto", Strings.Left(txtMesto.Text, 80))
        sqlCmd.Parameters.AddWithValue("@PSC", Strings.Left(TxtPsc.Text, 15))
        sqlCmd.Parameters.AddWithValue("@Kraj", Strings.Left(TxtKraj.Text, 30))
        ' An empty Tag gives 0. When saving from Closing, ValidateForm has already rejected any
        ' value below 1.
        sqlCmd.Parameters.AddWithValue("@Stat", Val(TxtStat.Tag & ""))
        sqlCmd.Parameters.AddWithValue("@Price_EnableCustom", IIf(ChkIndivPrices.Checked = True, 1, 0))
        sqlCmd.Parameters.AddWithValue("@GEIS_D12", IIf(chkGEIS_D12.Checked = True, 1, 0))
        sqlCmd.Parameters.AddWithValue("@GEIS_SMSAvizo", IIf(chkGEIS_SMSAvizo.Checked = True, 1, 0))
        sqlCmd.Parameters.AddWithValue("@GEIS_TelAvizo", IIf(chkGEIS_TelAvizo.Checked = True, 1, 0))
        ' With no selection the value is 0. For example, a selected DataValue of 7 saves
        ' Doprava_Ostatni = 1 and Doprava_Ostatni_Val = 7, while no selection saves 0 and 0.
        Dim dopravaVal As Object = If(CboDoprava.SelectedItem Is Nothing, 0, CboDoprava.SelectedItem.DataValue)
        sqlCmd.Parameters.AddWithValue("@Doprava_Ostatni", IIf(dopravaVal > 0, 1, 0))
        sqlCmd.Parameters.AddWithValue("@Doprava_Ostatni_Val", dopravaVal)
        sqlCmd.Parameters.AddWithValue("@Objednavky_Skupina", Strings.Left(cboSkupinaObjednavek.Text, 10))
        sqlCmd.Parameters.AddWithValue("@Poznamka_1", Strings.Left(TxtPoznamky1.Text, 500))
        sqlCmd.Parameters.AddWithValue("@Poznamka_2", Strings.Left(TxtPoznamka2.Text, 500))
        sqlCmd.Parameters.AddWithValue("@dpr_StaniceUrceni", Strings.Left(TxtStaniceUrceni.Text, 200))
        sqlCmd.Parameters.AddWithValue("@ID", ID)

        sqlCmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(sqlCmd)
    End Sub

    ''' <summary>
    ''' The country is the only required field: its Tag must be at least 1, otherwise a translated
    ''' message is shown.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Val(TxtStat.Tag & "") < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Musíte vyplnit země."
                                )
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Every close path ends here, including the window's own close button. OK with a valid form
    ''' saves the record, and OK with an invalid one sets e.Cancel so the user can correct it. Any
    ''' other result deletes the record via Partner.Delete(ID, True), but only in add-new mode.
    ''' </summary>
    Private Sub Karta_Provoz_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DialogResult = Windows.Forms.DialogResult.OK Then

            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True

            End If

        Else
            If AddNewMode = True Then
                Core.NETCore.Partneri.Partner.Delete(ID, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only sets the result and closes; validation and saving happen in the Closing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub LstKontakty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LstRegisrCislo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LstOsoby_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LstProvozovny_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LstUkoly_Nase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LstCRM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LstUkoly_Zakaznik_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TreeCharakt_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

    End Sub
    Private Sub LstBanky_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' btnCeny is enabled exactly when individual prices are checked. The other handlers that call
    ''' this have no further effect on it.
    ''' </summary>
    Sub SetTlacitka()

        btnCeny.Enabled = ChkIndivPrices.Checked
    End Sub


    Private Sub BtnTisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        ' Passes this record's ID and the partner ID, with this form as the owner.
        Core.Printing.UI.PrintDialog(101, ID, "Karta partnera - provozovna", Me, iIDPartner)
    End Sub

    Private Sub chkFaktury_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkNaklListy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub


    Private Sub btnInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInternet.Click
        ' The e-shop settings dialog opens only when the access check returns True. It receives
        ' the value Partner.IDSidla returns for ID, together with ID itself.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(84) Then Exit Sub
        Dim frm As New SetingEshop(Core.NETCore.Partneri.Partner.IDSidla(ID), ID)
        frm.ShowDialog()

    End Sub

    Private Sub TxtNazevFirmy_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNazevFirmy.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub TxtMesto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub


    ''' <summary>
    ''' The "Get" button opens code list 3, searched by the city text. When an entry is picked
    ''' (cn_ID is not -1), value 1 fills PSC, "value2 - value3" fills the city and value 5 fills the
    ''' region. The PSC handler below does the same but searches by the PSC text.
    ''' </summary>
    Private Sub txtMesto_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMesto.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim vrat As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, txtMesto.Text)

            If vrat.cn_ID <> -1 Then
                TxtPsc.Text = vrat.cn_Value_1
                txtMesto.Text = vrat.cn_Value_2 & " - " & vrat.cn_Value_3
                TxtKraj.Text = vrat.cn_Value_5
            End If
        End If
    End Sub

    Private Sub TxtPsc_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtPsc.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim vrat As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, TxtPsc.Text)

            If vrat.cn_ID <> -1 Then
                TxtPsc.Text = vrat.cn_Value_1
                txtMesto.Text = vrat.cn_Value_2 & " - " & vrat.cn_Value_3
                TxtKraj.Text = vrat.cn_Value_5
            End If
        End If
    End Sub

    Private Sub TxtStat_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtStat.EditorButtonClick
        If e.Button.Key = "Get" Then
            ' Opens code list 5 with the current country ID preselected. A cancelled lookup
            ' returns -1, which leaves both the Tag and the Text unchanged.
            Dim vrat As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(5, CInt(Val(TxtStat.Tag & "")), Nothing, "")

            If vrat.cn_ID <> -1 Then
                TxtStat.Tag = vrat.cn_ID
                TxtStat.Text = vrat.cn_Value_1
            End If
        End If
    End Sub

    Private Sub BtnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInfo.Click
        ' The information dialog for this ID opens only after the access check passes.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(140) Then Exit Sub
        Dim FrmInfo As New FrmInformace(ID)
        FrmInfo.ShowDialog()
    End Sub

    Private Sub btnCeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCeny.Click
        ' This access check is called with False as its second argument; the discounts dialog for
        ' this ID opens only if it passes.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(466, False) Then Exit Sub
        Dim frm As New frmSlevy(ID)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggling individual prices enables or disables btnCeny immediately, without a reload.
    ''' </summary>
    Private Sub ChkIndivOrders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkIndivPrices.CheckedChanged
        SetTlacitka()
    End Sub

End Class
