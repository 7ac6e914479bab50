' Edits one service record in the SKLAD_Produkty table. The constructor stores the record ID and
' loads the row into the controls, along with the attachments, pictures and prices for that ID.
' Both buttons set DialogResult and close the form, and FormClosing decides what happens next. On
' OK it validates the form and saves through Ulozit, and it keeps the form open if either step
' fails. On any other result in add-new mode, it deletes the record by ID.
Imports Ixleza.Controls


Public Class Karta_Sluzba
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set by the constructor. When true, closing without OK calls Skupina.Delete for this ID, so
    ''' the record prepared for the new service is removed.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Reset at the start of each Ulozit and set in its Catch block. FormClosing reads it right
    ''' after calling Ulozit to decide whether to cancel the close.
    ''' </summary>
    Private UlozeniSelhalo As Boolean = False

    Public Sub New(ByVal ID As Integer, AddNewMode As Boolean)
        MyBase.New()

        Me.InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' ID must be assigned before Nacist runs, because the SELECT statement and every child
        ' control load use it.
        Me.ID = ID
        Me.AddNewMode = AddNewMode

        Nacist()
    End Sub

    Private Sub Nacist()

        Dim Prikaz As New SqlClient.SqlCommand
        Dim Data As SqlClient.SqlDataReader = Nothing

        Prikaz.Connection = Core.NETCore.Database.Connection

        Try

            Prikaz.CommandText = "SELECT * from SKLAD_Produkty where ID=" & ID
            Data = Prikaz.ExecuteReader

            ' If no row matches, the fields keep their designer defaults, but attachments,
            ' pictures and prices are still loaded for the ID.
            If Data.Read Then

                ' Appending "" turns a DBNull value into text before Trim, so empty columns give
                ' empty strings instead of throwing.
                TxtKodZbozi.Text = Trim(Data("Kod_Zbozi") & "")
                TxtNazev2.Text = Trim(Data("Nazev_2") & "")
                txtNazevProTisk.Text = Trim(Data("Nazev_Tisk") & "")

                TxtPopis.Text = Trim(Data("Popis") & "")

                AX_Zakaznik1.IDKontakt = Val(Data("ID_Dodavatel") & "")

                Core.NETCore.Ciselniky.Ciselnik.FillList(20, Me.cboMJednotka, 1, Val(Data("ID_MJ_Zakladni") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Val(Data("ID_SazbaDPH") & ""))

                ' A null, zero or negative QuantityMJ falls back to 1. For example, Val("") is 0,
                ' so the field shows 1, while a stored 2.5 is shown as is.
                If Val(Data("QuantityMJ") & "") > 0 Then
                    nmTimeUnits.Value = Data("QuantityMJ")
                Else
                    nmTimeUnits.Value = 1
                End If

                ' A flag of 1 means the row has its own pre-assignment account. Any other value
                ' shows the placeholder account and clears the checkbox, the same way Ulozit
                ' writes it back.
                If Val(Data("UCT_Predkontace") & "") = 1 Then
                    Me.Ucet_Zaklad.Init(Data("UCT_Predkontace_Ucet") & "")
                    Me.chkIndivPredkontace.Checked = True
                Else
                    Me.Ucet_Zaklad.Init("000-000-000000-000")
                    Me.chkIndivPredkontace.Checked = False
                End If

            End If

            'fill the File Attachment View
            FilesView1.Nacist(ID, Core.IO.Files.Enums.AttachDocType.Typy_Sluzeb)

            AX_Obrazky1.Nacist(ID)

            'načtení cen
            Synaptic_Sluzby_Ceny1.Nacist(ID, AX_Zakaznik1.IDKontakt)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after an error, so the reader and command are closed and the caption shows
            ' whatever was loaded.
            Core.NETCore.Database.Close(Data, Prikaz)
            'set the buttons
            SetTlacitka()

        End Try

    End Sub

    Private Sub SetTlacitka()
        ' Also called whenever the code or name changes, so the caption follows what is being
        ' typed.
        Me.ICaptionEditForm1.Description = TxtKodZbozi.Text & " - " & TxtNazev2.Text
        Text = "NK:" & TxtKodZbozi.Text & " - " & TxtNazev2.Text
    End Sub

    Public Sub Ulozit()
        Dim Prikaz As New SqlClient.SqlCommand
        UlozeniSelhalo = False

        Prikaz.Connection = Core.NETCore.Database.Connection

        Try
            ' ID_Typ 2, ID_Nazev -1 and Je_Sluzba 1 are fixed on every save. Text fields go
            ' through CorrectSQLString with limits of 40, 150, 80 and 250 characters.
            Prikaz.CommandText = "UPDATE" & Chr(9) & Chr(9) & "SKLAD_Produkty SET" & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & _
                                 "ID_Typ=" & 2 & ", " & Chr(9) & Chr(9) & Chr(9) & _
                                 "Kod_Zbozi='" & Core.NETCore.Database.CorrectSQLString(TxtKodZbozi.Text, 40) & "', " & Chr(9) & Chr(9) & Chr(9) & _
                                 "ID_Nazev=" & -1 & ", " & Chr(9) & Chr(9) & Chr(9) & _
                                 "Nazev_2='" & Core.NETCore.Database.CorrectSQLString(TxtNazev2.Text, 150) & "', " & Chr(9) & Chr(9) & Chr(9) & _
                                 "Nazev_Tisk='" & Core.NETCore.Database.CorrectSQLString(txtNazevProTisk.Text, 80) & "', " & Chr(9) & Chr(9) & Chr(9) & _
                                 "Popis='" & Core.NETCore.Database.CorrectSQLString(TxtPopis.Text, 250) & "', " & Chr(9) & Chr(9) & Chr(9) & _
                                 "ID_Dodavatel=" & AX_Zakaznik1.IDKontakt & ", " & Chr(9) & Chr(9) & Chr(9) & _
                                 "ID_MJ_Zakladni=" & cboMJednotka.SelectedItem.DataValue & ", " & Chr(9) & Chr(9) & Chr(9) & _
                                 "ID_SazbaDPH=" & cboSazbaDPH.SelectedItem.DataValue & ", " & Chr(9) & Chr(9) & Chr(9) & _
                                 "Je_Sluzba=" & 1 & ", " & Chr(9) & Chr(9) & Chr(9) & _
                                 "UCT_Predkontace=" & IIf(chkIndivPredkontace.Checked, 1, 0) & ", " & Chr(9) & Chr(9) & Chr(9) & _
                                 "UCT_Predkontace_Ucet=@Ucet, " & Chr(9) & Chr(9) & Chr(9) & _
                                 "QuantityMJ=@QuantityMJ " & _
                                 "WHERE" & Chr(9) & Chr(9) & "ID=" & Me.ID
            ' With the checkbox cleared, the placeholder account is stored instead of the account
            ' editor's value, matching the check in Nacist.
            Prikaz.Parameters.AddWithValue("@Ucet", IIf(chkIndivPredkontace.Checked, Ucet_Zaklad.Ucet.Ucet, "000-000-000000-000") & "")
            Prikaz.Parameters.AddWithValue("@QuantityMJ", Me.nmTimeUnits.Value)

            Prikaz.ExecuteNonQuery()


            'Cvyrtej ceny:
            Synaptic_Sluzby_Ceny1.Ulozit()

        Catch ex As Exception
            UlozeniSelhalo = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Prikaz)
        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The actual save happens in FormClosing, which reads the DialogResult set here.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub Set_Tlacitka()
        Me.Text = "Karta služby : " & TxtKodZbozi.Text & " " & Me.TxtNazev2.Text
    End Sub

    ''' <summary>
    ''' A change of supplier reloads the price grid for that supplier.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        'Načteme ceny pro vybraného dodavatele
        Synaptic_Sluzby_Ceny1.Nacist(Me.ID, Me.AX_Zakaznik1.IDKontakt)
    End Sub

    Private Sub cboMJednotka_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotka.EditorButtonClick
        If e.Button.Key = "Get" Then

            Dim result As Core.CoreOld.structure_CntrResponse
            ' A returned cn_ID of -1 means nothing was picked, so the list is kept. Otherwise list
            ' 20 is refilled with the new value selected, using the same call as Nacist.
            result = Core.Ciselniky.Ciselnik.GetCiselnik(20, Val(cboMJednotka.SelectedItem.DataValue), Me, "")
            If result.cn_ID <> -1 Then
                Core.NETCore.Ciselniky.Ciselnik.FillList(20, Me.cboMJednotka, 1, result.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If

        End If
    End Sub

    Private Sub TxtKodZbozi_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKodZbozi.EditorButtonClick
        If e.Button.Key = "Test" Then
            ' Runs the same validation as saving and reports success (text 873) only when both
            ' checks pass.
            If Me.ValidateForm = True Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(873), MsgBoxStyle.Information, Nothing, "")
            End If
        End If
    End Sub

    Private Sub TxtKodZbozi_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtKodZbozi.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub TxtNazev2_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNazev2.ValueChanged
        SetTlacitka()
    End Sub


    Private Sub Cbo_SazbaDPH_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboSazbaDPH.EditorButtonClick
        If e.Button.Key = "Get" Then
            ' Opens the VAT rate settings. The combo is not refilled here.
            Core.Setting.UI.ShowSetting(Core.Setting.Enums.SectionList.Ciselniky_SazbyDPH, False)
        End If
    End Sub

    ''' <summary>
    ''' The code must be non-empty after trimming, so "   " fails with text 871. GetID receives the
    ''' code plus this record's ID, and any result above -1 means another record already uses the
    ''' code (text 872). The local ID here shadows Me.ID.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(TxtKodZbozi.Text).Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(871), MsgBoxStyle.Information, Nothing, "")
            TxtKodZbozi.Focus()
            Return False
        End If

        'Zkontrolujeme duplicitu kódu
        Dim ID = Core.NETCore.Produkty.Sluzba.GetID(TxtKodZbozi.Text, Me.ID)
        If ID > -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(872), MsgBoxStyle.Information, Nothing, "")
            TxtKodZbozi.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub Karta_Sluzba_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' OK saves only when validation passes. A validation or save failure sets e.Cancel, so the
        ' user can correct the input.
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    ' Keeps the form open when saving failed.
                    If UlozeniSelhalo Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                ' Any result other than OK discards changes. In add-new mode it also deletes the
                ' record with this ID.
                If AddNewMode Then
                    'Smažeme zboží
                    Core.NETCore.Produkty.Skupina.Delete(Me.ID, False)
                End If
        End Select
    End Sub
End Class
