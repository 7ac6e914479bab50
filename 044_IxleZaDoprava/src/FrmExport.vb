' Lets the user pick a carrier export format for the rows of a grid handed in by the caller, and
' then writes and sends the export. Choosing a format proposes an output path and loads that
' carrier's mail, FTP and web service settings into the form. Pressing OK closes the form, and the
' work happens in the Closing handler. That handler validates the choice, asks for weights first
' for the TNT and Czech Post formats, and then calls Export. Export creates the carrier's Exporter
' and sends the files by mail, FTP and, for PPL XML, a web service. Every step reads the same
' TxtUmisteni path and the same iGrd grid.
Imports Core.NETCore.Dopravy

Partial Public Class FrmExport
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Stays False until the constructor has filled the combo and set its first selection, so
    ''' Cbo_Format_ValueChanged ignores the changes made during construction.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' The grid passed to the constructor. Export hands it to the Exporter, and PridatVahu reads
    ''' the ID cells of its visible rows.
    ''' </summary>
    Private iGrd As Infragistics.Win.UltraWinGrid.UltraGrid

    Sub New(ByVal grd As Infragistics.Win.UltraWinGrid.UltraGrid)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iGrd = grd

        ' Each item stores the Dopravci value as DataValue, which later code reads with Val, and a
        ' display text that the default file name reuses. The "<není>" item must stay first,
        ' because ValidateForm rejects any SelectedIndex of 0 or less.
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.Neni, "<---<není>--->")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.Dpd, "DPD (ČR)")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.Dpd_new, "DPD (ČR) - nový formát")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.Dpd_sk_new, "DPD (SK) - nový formát")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.PPL, "PPL (ČR)")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.PPL_xml, "PPL (ČR) - nový formát XML")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.cd_kurier, "ČD Kurýr")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.EMS, "EMS (česká pošta)")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.TNT_InNight_CR, "TNT - InNight ČR")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.TNT_InNight_SK, "TNT - InNight SK")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.CzechPost_DR, "Česká pošta - Obchodní balík")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.CzechPost_EMS_D, "Česká pošta - EMS Dobírka")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.CzechPost_EMS_P, "Česká pošta - EMS Převod")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.GLS_Data, "GLS - Data zásilek")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.GLS_DobirkovyTestovaciSoubor, "GLS - Data dobírek")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.GEIS_SK_Data, "GEIS PARCEL- Převod")
        Cbo_Format.Items.Add(Core.Doprava.Enums.Dopravci.GEIS_SK_Data_dobirka, "GEIS PARCEL- Dobírka")
        ' Index 0 is the "<není>" entry, which ValidateForm rejects like -1, so a carrier must be
        ' chosen.
        Cbo_Format.SelectedIndex = 0
        ' Set only after SelectedIndex = 0, so the ValueChanged handler exits early for "<není>"
        ' and the path and send fields stay empty until a real carrier is chosen.
        Loaded = True

    End Sub

    ''' <summary>
    ''' Creates the Exporter for the selected carrier from the path in TxtUmisteni and the grid,
    ''' then runs the mail, FTP and web service steps in that order. Each step reports its own
    ''' result in a message box. The sending steps use files at paths derived from TxtUmisteni, so
    ''' they rely on those files existing once the Exporter has been created.
    ''' </summary>
    Private Sub Export()

        Dim _File As Core.Doprava.Exporter


        ' Neni has no branch here (ValidateForm rejects it), so no Exporter is created for it.
        If (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.PPL) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.PPL, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.PPL_xml) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.PPL_xml, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.Dpd) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.Dpd, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.Dpd_new) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.Dpd_new, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.Dpd_sk_new) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.Dpd_sk_new, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.cd_kurier) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.cd_kurier, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.EMS) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.EMS, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.TNT_InNight_CR) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.TNT_InNight_CR, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.TNT_InNight_SK) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.TNT_InNight_SK, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_DR) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.CzechPost_DR, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_EMS_P) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.CzechPost_EMS_P, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_EMS_D) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.CzechPost_EMS_D, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GLS_Data) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.GLS_Data, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GLS_DobirkovyTestovaciSoubor) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.GLS_DobirkovyTestovaciSoubor, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GEIS_SK_Data_dobirka) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.GEIS_SK_Data_dobirka, TxtUmisteni.Text, iGrd)
        ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GEIS_SK_Data) Then
            _File = New Core.Doprava.Exporter(Core.Doprava.Enums.Dopravci.GEIS_SK_Data, TxtUmisteni.Text, iGrd)
        End If

        'Posle maily
        Select Case Val(Cbo_Format.SelectedItem.DataValue)
            ' The new DPD formats attach the data file and a companion file named by adding ".sem"
            ' to the full path, joined by ";". For example, D:\Exp\CODCUSDATA_x gives
            ' "D:\Exp\CODCUSDATA_x;D:\Exp\CODCUSDATA_x.sem".
            Case Core.Doprava.Enums.Dopravci.Dpd_new, Core.Doprava.Enums.Dopravci.Dpd_sk_new
                If ChkEmail.Checked = True Then
                    ' sendmail returning True shows localized message 171. Any other result shows
                    ' message 172 as critical.
                    If Core.NETCore.Communication.Email.MailServices.sendmail(TxtPro.Text, TxtPredmet.Text, TxtZprava.Text, TxtUmisteni.Text & ";" & TxtUmisteni.Text & ".sem", False) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(171), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(172), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If
            Case Core.Doprava.Enums.Dopravci.CzechPost_DR
                If ChkEmail.Checked = True Then
                    ' Czech Post does not attach TxtUmisteni itself. It attaches two files in the
                    ' same folder with the same base name, whose extension is CisloPodavatele1_2
                    ' followed by "1" or "0". For D:\Exp\k5001234.t12 with CisloPodavatele1_2
                    ' "12", the attachments are D:\Exp\k5001234.121 and D:\Exp\k5001234.120.
                    Dim Post_DR As Core.NETCore.Dopravy.Doprava.CzechPost.CzechPostFileName = Core.NETCore.Dopravy.Doprava.CzechPost.GetCzechPostExportFileName(Core.NETCore.Dopravy.Doprava.CzechPost_DR.GetCzechPostCisloPodavatele_Kompletni(Core.Doprava.Enums.Dopravci.CzechPost_DR))
                    ' Directory.ToString yields the folder without a trailing separator, which is
                    ' why "\" is added before the base name.
                    Dim Soubor1 As String = New System.IO.FileInfo(TxtUmisteni.Text).Directory.ToString & "\" & System.IO.Path.GetFileNameWithoutExtension(TxtUmisteni.Text) & "." & Post_DR.CisloPodavatele1_2 & "1"
                    Dim Soubor0 As String = New System.IO.FileInfo(TxtUmisteni.Text).Directory.ToString & "\" & System.IO.Path.GetFileNameWithoutExtension(TxtUmisteni.Text) & "." & Post_DR.CisloPodavatele1_2 & "0"

                    If Core.NETCore.Communication.Email.MailServices.sendmail(TxtPro.Text, TxtPredmet.Text, TxtZprava.Text, Soubor1 & ";" & Soubor0, False) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(171), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(172), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If
            ' Same as the Obchodní balík case, except that the sender number comes from
            ' CzechPost_EMS with the EMS Převod value. The local keeps the name Post_DR.
            Case Core.Doprava.Enums.Dopravci.CzechPost_EMS_P
                If ChkEmail.Checked = True Then
                    Dim Post_DR As Core.NETCore.Dopravy.Doprava.CzechPost.CzechPostFileName = Core.NETCore.Dopravy.Doprava.CzechPost.GetCzechPostExportFileName(Core.NETCore.Dopravy.Doprava.CzechPost_EMS.GetCzechPostCisloPodavatele_Kompletni(Core.Doprava.Enums.Dopravci.CzechPost_EMS_P))
                    Dim Soubor1 As String = New System.IO.FileInfo(TxtUmisteni.Text).Directory.ToString & "\" & System.IO.Path.GetFileNameWithoutExtension(TxtUmisteni.Text) & "." & Post_DR.CisloPodavatele1_2 & "1"
                    Dim Soubor0 As String = New System.IO.FileInfo(TxtUmisteni.Text).Directory.ToString & "\" & System.IO.Path.GetFileNameWithoutExtension(TxtUmisteni.Text) & "." & Post_DR.CisloPodavatele1_2 & "0"

                    If Core.NETCore.Communication.Email.MailServices.sendmail(TxtPro.Text, TxtPredmet.Text, TxtZprava.Text, Soubor1 & ";" & Soubor0, False) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(171), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(172), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If
            ' Same pattern for EMS Dobírka, with the sender number again taken from CzechPost_EMS.
            Case Core.Doprava.Enums.Dopravci.CzechPost_EMS_D
                If ChkEmail.Checked = True Then
                    Dim Post_DR As Core.NETCore.Dopravy.Doprava.CzechPost.CzechPostFileName = Core.NETCore.Dopravy.Doprava.CzechPost.GetCzechPostExportFileName(Core.NETCore.Dopravy.Doprava.CzechPost_EMS.GetCzechPostCisloPodavatele_Kompletni(Core.Doprava.Enums.Dopravci.CzechPost_EMS_D))
                    Dim Soubor1 As String = New System.IO.FileInfo(TxtUmisteni.Text).Directory.ToString & "\" & System.IO.Path.GetFileNameWithoutExtension(TxtUmisteni.Text) & "." & Post_DR.CisloPodavatele1_2 & "1"
                    Dim Soubor0 As String = New System.IO.FileInfo(TxtUmisteni.Text).Directory.ToString & "\" & System.IO.Path.GetFileNameWithoutExtension(TxtUmisteni.Text) & "." & Post_DR.CisloPodavatele1_2 & "0"

                    If Core.NETCore.Communication.Email.MailServices.sendmail(TxtPro.Text, TxtPredmet.Text, TxtZprava.Text, Soubor1 & ";" & Soubor0, False) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(171), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(172), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If

            ' GEIS attaches only the single file at TxtUmisteni, exactly as the Case Else branch
            ' does.
            Case Core.Doprava.Enums.Dopravci.GEIS_SK_Data, Core.Doprava.Enums.Dopravci.GEIS_SK_Data_dobirka
                If ChkEmail.Checked = True Then
                    If Core.NETCore.Communication.Email.MailServices.sendmail(TxtPro.Text, TxtPredmet.Text, TxtZprava.Text, TxtUmisteni.Text, False) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(171), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(172), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If
            Case Else 'Není specifikováno...odešle se společný mail
                If ChkEmail.Checked = True Then
                    If Core.NETCore.Communication.Email.MailServices.sendmail(TxtPro.Text, TxtPredmet.Text, TxtZprava.Text, TxtUmisteni.Text, False) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(171), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(172), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If
        End Select

        ' FTP runs only when its checkbox is ticked and the server text is not blank after
        ' trimming. A blank server skips the upload without any message.
        Select Case Val(Cbo_Format.SelectedItem.DataValue)
            Case Core.Doprava.Enums.Dopravci.Dpd_new, Core.Doprava.Enums.Dopravci.Dpd_sk_new
                If (chckftp.Checked = True) And (Not Trim(txt_server.Text) = "") Then
                    If Core.NETCore.Communication.FTP.Ftpclient.SendFileViaFtp(Me.txt_server.Text, Me.txt_username.Text, Me.txt_password.Text, Me.TxtUmisteni.Text, Me.txt_RemoteDir.Text) Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(173), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(174), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If
                ' The ".sem" companion is uploaded as a second, separate transfer with its own
                ' messages 175 and 176. It runs even if the data file upload failed.
                If (chckftp.Checked = True) And (Not Trim(txt_server.Text) = "") Then
                    If Core.NETCore.Communication.FTP.Ftpclient.SendFileViaFtp(Me.txt_server.Text, Me.txt_username.Text, Me.txt_password.Text, Me.TxtUmisteni.Text & ".sem", Me.txt_RemoteDir.Text) Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(175), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(176), MsgBoxStyle.Critical, Nothing, "")
                    End If

                End If
            ' Every other carrier uploads just the file at TxtUmisteni, reported with messages 177
            ' and 178. For Czech Post this means the .t file, not the "1" and "0" siblings that
            ' the mail step attaches.
            Case Else
                If (chckftp.Checked = True) And (Not Trim(txt_server.Text) = "") Then
                    If Core.NETCore.Communication.FTP.Ftpclient.SendFileViaFtp(Me.txt_server.Text, Me.txt_username.Text, Me.txt_password.Text, Me.TxtUmisteni.Text, Me.txt_RemoteDir.Text) Then
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(177), MsgBoxStyle.Information, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(178), MsgBoxStyle.Critical, Nothing, "")
                    End If
                End If
        End Select

        'PPL webservice
        If Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.PPL_xml Then
            ' The upload runs only when the web service checkbox is ticked and the URL is not
            ' blank. A ResponseCode of 0 counts as success, and any other code shows the returned
            ' ResponseString.
            If (chkUseWebService.Checked = True) And (Not Trim(txtWebServiceURL.Text) = "") Then

                Dim _WebServiceResponse As Core.Doprava.Dopravy.PPL.PPL_WebService_Response = Core.Doprava.Dopravy.PPL.SendDataToPPL(TxtUmisteni.Text, txtWebServiceURL.Text)

                If (_WebServiceResponse.ResponseCode = 0) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Přenos na server PPL úspěšně proveden.", MsgBoxStyle.OkOnly, Nothing, "")
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Přenos na server PPL se nezdařil!!!" _
                        & vbNewLine _
                        & "Popis chyby : " & _WebServiceResponse.ResponseString, MsgBoxStyle.Critical, Nothing, "")
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Collects the ID cell value of every row not filtered out and opens FrmVaha modally with that
    ''' list. The result is reduced to two outcomes: OK if the weight dialog was confirmed, Abort
    ''' for anything else, including Cancel or closing it. The Using block disposes the dialog even
    ''' though the method returns from inside it.
    ''' </summary>
    Private Function PridatVahu(ByVal GRD As Infragistics.Win.UltraWinGrid.UltraGrid) As DialogResult
        Dim _Collection As New Collection
        Dim i As Integer
        For i = 0 To GRD.Rows.Count - 1
            ' Filtered-out rows are left out, so only the rows the user can see get weights. The
            ' Collection keeps grid order and is 1-based. A grid without an "ID" column makes this
            ' line throw.
            If GRD.Rows(i).IsFilteredOut = False Then _Collection.Add(GRD.Rows(i).Cells("ID").Value)
        Next

        Using _Form As New FrmVaha(_Collection)
            _Form.ShowDialog()

            If _Form.DialogResult = Windows.Forms.DialogResult.OK Then
                Return Windows.Forms.DialogResult.OK
            Else
                Return Windows.Forms.DialogResult.Abort
            End If
        End Using
    End Function

    ''' <summary>
    ''' Only sets OK and closes the form. Validation and export run in the Closing handler, which
    ''' can cancel this close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Me.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Closing handler acts only on OK, so Cancel closes the form without exporting anything.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = Me.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A SelectedIndex of -1 (nothing selected) or 0 ("&lt;není&gt;") fails. The user then sees
    ''' message 179 and focus returns to the format combo.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If Cbo_Format.SelectedIndex <= 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Language.Translator.LocalizedString(179), MsgBoxStyle.Information, Nothing, "")
            Cbo_Format.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Does work only when the form is closing with OK. If validation fails, the close is cancelled
    ''' and DialogResult is reset to None so the form stays open and a later OK tries again.
    ''' </summary>
    Private Sub FrmExportPrikazu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Select Case MyBase.DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    ' The TNT InNight and Czech Post formats need weights before export. If the
                    ' weight dialog is not confirmed, Export is skipped, but the form still closes
                    ' with OK because the close is not cancelled.
                    If ((Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.TNT_InNight_CR Or Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.TNT_InNight_SK Or _
                        Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_DR Or Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_EMS_P Or _
                        Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_EMS_D)) Then
                        If PridatVahu(iGrd) = Windows.Forms.DialogResult.OK Then
                            Export()
                        End If
                    Else
                        Export()
                    End If
                Else
                    e.Cancel = True
                    MyBase.DialogResult = Windows.Forms.DialogResult.None
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Replaces TxtUmisteni with the chosen path only when the dialog returns OK. Choosing another
    ''' carrier afterwards overwrites it again with a proposed name.
    ''' </summary>
    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click

        Dim BrowseSelected As New SaveFileDialog

        If BrowseSelected.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtUmisteni.Text = BrowseSelected.FileName
        End If
    End Sub

    ''' <summary>
    ''' Each time the carrier changes, rebuilds the proposed output path and reloads the mail, FTP
    ''' and web service fields for that carrier, overwriting anything typed there. Exceptions from
    ''' the settings or name helpers are shown in a message box instead of propagating.
    ''' </summary>
    Private Sub Cbo_Format_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Format.ValueChanged

        Try

            If Not Loaded Then Exit Sub

            Dim FileName As String
            Dim ExportFolder As String

            ' A blank setting falls back to the fixed folder. Otherwise a missing trailing
            ' backslash is added, so "D:\Exp" becomes "D:\Exp\".
            ExportFolder = Core.Doprava.Setting.DefaultExportFolder
            If Trim(ExportFolder).Length = 0 Then
                ExportFolder = "H:\Synaptic\Export_Doprava\"
            ElseIf Not Trim(ExportFolder).EndsWith("\") Then
                ExportFolder = Trim(ExportFolder) & "\"
            End If

            ' Default name is the carrier's display text, "_", then the time, with ".txt" added in
            ' the final Else. The hour uses the 24-hour "HH", as the carrier-specific names below
            ' do.
            FileName = Cbo_Format.SelectedItem.DisplayText & "_" & Format(Now, "ddMMyy_HHmmss")

            If (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.Dpd_new) Then
                ' The DPD name is "CODCUSDATA_", the customer ID for the selected value, fixed
                ' text, then the date as yyyyMMdd, "T", and the time as HHmmss, with no extension.
                ' Now is read separately for the date and for the time. The SK branch below builds
                ' the same pattern with its own CustID.
                Dim fileName_dpd As String = "CODCUSDATA_" & Core.Doprava.Info.CustID(Cbo_Format.SelectedItem.DataValue) & "_CUST_1384_D" & Format(Now, "yyyyMMdd") & "T" & Format(Now, "HHmmss")
                TxtUmisteni.Text = ExportFolder & fileName_dpd
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.Dpd_sk_new) Then
                Dim fileName_DPD_SK As String = "CODCUSDATA_" & Core.Doprava.Info.CustID(Cbo_Format.SelectedItem.DataValue) & "_CUST_1384_D" & Format(Now, "yyyyMMdd") & "T" & Format(Now, "HHmmss")
                TxtUmisteni.Text = ExportFolder & fileName_DPD_SK
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.TNT_InNight_CR) Then
                ' The TNT names are "tnt_innight_", the date, "_T", the time, and then "_CR" or
                ' "_SK", with no extension.
                Dim fileName_DPD_SK As String = "tnt_innight_" & Format(Now, "yyyyMMdd") & "_T" & Format(Now, "HHmmss") & "_CR"
                TxtUmisteni.Text = ExportFolder & fileName_DPD_SK
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.TNT_InNight_SK) Then
                Dim fileName_DPD_SK As String = "tnt_innight_" & Format(Now, "yyyyMMdd") & "_T" & Format(Now, "HHmmss") & "_SK"
                TxtUmisteni.Text = ExportFolder & fileName_DPD_SK
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.PPL_xml) Then
                ' Overwrites the default FileName, so the PPL XML path becomes "PPL_" plus the
                ' date, "_T", the time and ".xml".
                FileName = "PPL_" & Format(Now, "yyyyMMdd") & "_T" & Format(Now, "HHmmss")
                TxtUmisteni.Text = ExportFolder & FileName & ".xml"
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_DR) Then
                ' The name is "k", TypPodavatele, the next export number formatted "#000" (7 gives
                ' 007, 1234 stays 1234), CisloPodavatele3_5, ".t" and CisloPodavatele1_2. The
                ' Export mail step swaps the ".t" extension for the "1" and "0" variants.
                ' GetExportNextNumber is called again on every selection of this carrier.
                Dim Post_DR As Core.NETCore.Dopravy.Doprava.CzechPost.CzechPostFileName = Core.NETCore.Dopravy.Doprava.CzechPost.GetCzechPostExportFileName(Core.NETCore.Dopravy.Doprava.CzechPost_DR.GetCzechPostCisloPodavatele_Kompletni(Core.Doprava.Enums.Dopravci.CzechPost_DR))
                FileName = "k" & Post_DR.TypPodavatele & Format(Core.NETCore.Dopravy.Doprava.CzechPost_DR.GetExportNextNumber(Core.Doprava.Enums.Dopravci.CzechPost_DR), "#000") & Post_DR.CisloPodavatele3_5 & ".t" & Post_DR.CisloPodavatele1_2
                TxtUmisteni.Text = ExportFolder & FileName
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_EMS_P) Then
                ' The EMS variants take both the sender number and the export number from
                ' CzechPost_EMS with their own enum values. The name pattern is the same as for
                ' Obchodní balík.
                Dim Post_DR As Core.NETCore.Dopravy.Doprava.CzechPost.CzechPostFileName = Core.NETCore.Dopravy.Doprava.CzechPost.GetCzechPostExportFileName(Core.NETCore.Dopravy.Doprava.CzechPost_EMS.GetCzechPostCisloPodavatele_Kompletni(Core.Doprava.Enums.Dopravci.CzechPost_EMS_P))
                FileName = "k" & Post_DR.TypPodavatele & Format(Core.NETCore.Dopravy.Doprava.CzechPost_EMS.GetExportNextNumber(Core.Doprava.Enums.Dopravci.CzechPost_EMS_P), "#000") & Post_DR.CisloPodavatele3_5 & ".t" & Post_DR.CisloPodavatele1_2
                TxtUmisteni.Text = ExportFolder & FileName
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.CzechPost_EMS_D) Then
                Dim Post_DR As Core.NETCore.Dopravy.Doprava.CzechPost.CzechPostFileName = Core.NETCore.Dopravy.Doprava.CzechPost.GetCzechPostExportFileName(Core.NETCore.Dopravy.Doprava.CzechPost_EMS.GetCzechPostCisloPodavatele_Kompletni(Core.Doprava.Enums.Dopravci.CzechPost_EMS_D))
                FileName = "k" & Post_DR.TypPodavatele & Format(Core.NETCore.Dopravy.Doprava.CzechPost_EMS.GetExportNextNumber(Core.Doprava.Enums.Dopravci.CzechPost_EMS_D), "#000") & Post_DR.CisloPodavatele3_5 & ".t" & Post_DR.CisloPodavatele1_2
                TxtUmisteni.Text = ExportFolder & FileName
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GLS_Data) Then
                ' The GLS name is date, "_", time, "_", the client number for the format, and then
                ' ".apl" for shipment data or ".csv" for the cash-on-delivery file below.
                Dim FileName_GLS_Data As String = Format(Now, "yyyyMMdd") & "_" & Format(Now, "HHmmss") & "_" & Core.Doprava.Info.ClientNumber(Core.Doprava.Enums.Dopravci.GLS_Data) & ".apl"
                TxtUmisteni.Text = ExportFolder & FileName_GLS_Data
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GLS_DobirkovyTestovaciSoubor) Then
                Dim FileName_GLS_Dobirky As String = Format(Now, "yyyyMMdd") & "_" & Format(Now, "HHmmss") & "_" & Core.Doprava.Info.ClientNumber(Core.Doprava.Enums.Dopravci.GLS_DobirkovyTestovaciSoubor) & ".csv"
                TxtUmisteni.Text = ExportFolder & FileName_GLS_Dobirky
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GEIS_SK_Data) Then
                ' The GEIS name is "C", the customer ID, "1", the two-digit day, the lowercased
                ' month mark, ".", and a new export number passed through
                ' GetStringFormated_Parcel_CC with 3. Both GEIS branches call GetNewExportNumber.
                FileName = "C" & Core.NETCore.Dopravy.GEIS.Functions.GEIS_CustomerID(Core.Doprava.Enums.Dopravci.GEIS_SK_Data) & "1" & Format(Now, "dd") & Core.NETCore.Dopravy.GEIS.Functions.GetMonthMark(Now.Month).ToLower & "." & Core.NETCore.Dopravy.GEIS.Functions.GetStringFormated_Parcel_CC(CStr(Core.NETCore.Dopravy.GEIS.Functions.GetNewExportNumber()), 3)
                TxtUmisteni.Text = ExportFolder & FileName
            ElseIf (Val(Cbo_Format.SelectedItem.DataValue) = Core.Doprava.Enums.Dopravci.GEIS_SK_Data_dobirka) Then
                FileName = "C" & Core.NETCore.Dopravy.GEIS.Functions.GEIS_CustomerID(Core.Doprava.Enums.Dopravci.GEIS_SK_Data_dobirka) & "1" & Format(Now, "dd") & Core.NETCore.Dopravy.GEIS.Functions.GetMonthMark(Now.Month).ToLower & "." & Core.NETCore.Dopravy.GEIS.Functions.GetStringFormated_Parcel_CC(CStr(Core.NETCore.Dopravy.GEIS.Functions.GetNewExportNumber()), 3)
                TxtUmisteni.Text = ExportFolder & FileName
            Else
                ' The remaining formats (DPD old, PPL text, ČD Kurýr and EMS) use the display text
                ' name, so "PPL (ČR)" gives "PPL (ČR)_ddMMyy_HHmmss.txt" with its spaces and
                ' parentheses kept.
                TxtUmisteni.Text = ExportFolder & FileName & ".txt"
            End If

            ' Setting Checked from the carrier's settings fires ChkEmail_CheckedChanged when the
            ' value changes, which enables or disables the three mail fields filled below.
            ChkEmail.Checked = Core.Doprava.Info.SendMail(Cbo_Format.SelectedItem.DataValue)
            TxtPro.Text = Core.Doprava.Info.SendMail_Adr(Cbo_Format.SelectedItem.DataValue)
            TxtPredmet.Text = Core.Doprava.Info.SendMail_Predmet(Cbo_Format.SelectedItem.DataValue)
            TxtZprava.Text = Core.Doprava.Info.SendMail_Text(Cbo_Format.SelectedItem.DataValue)

            ' Setting Checked fires chck_ftp_CheckedChanged when the value changes. The server,
            ' user, password and remote folder are then filled even when FTP is off.
            chckftp.Checked = Core.Doprava.Info.FtpSend(Cbo_Format.SelectedItem.DataValue)
            txt_server.Text = Core.Doprava.Info.FtpSend_server(Cbo_Format.SelectedItem.DataValue)
            txt_username.Text = Core.Doprava.Info.FtpSend_User(Cbo_Format.SelectedItem.DataValue)
            txt_password.Text = Core.Doprava.Info.FtpSend_Password(Cbo_Format.SelectedItem.DataValue)
            txt_RemoteDir.Text = Core.Doprava.Info.FtpSend_RemoteDirectory(Cbo_Format.SelectedItem.DataValue)

            ' Loaded for every carrier, but Export uses these two fields only for PPL XML.
            chkUseWebService.Checked = Core.Doprava.Info.WebServiceSend(Cbo_Format.SelectedItem.DataValue)
            txtWebServiceURL.Text = Core.Doprava.Info.WebServiceURL(Cbo_Format.SelectedItem.DataValue)

        Catch ex As Exception
            ' Err.Description carries the message of the caught exception.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub


    Private Sub SetTlacitka()

    End Sub

    ''' <summary>
    ''' Only switches the three mail fields on or off and keeps their text. Export decides whether
    ''' to send from ChkEmail.Checked, not from the Enabled state.
    ''' </summary>
    Private Sub ChkEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEmail.CheckedChanged
        If ChkEmail.Checked = True Then
            TxtZprava.Enabled = True
            TxtPredmet.Enabled = True
            TxtPro.Enabled = True
        Else
            TxtZprava.Enabled = False
            TxtPredmet.Enabled = False
            TxtPro.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same idea for the four FTP fields. Export checks chckftp.Checked and a non-blank server, and
    ''' uploads with the user name and password as they are shown here.
    ''' </summary>
    Private Sub chck_ftp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chckftp.CheckedChanged
        If chckftp.Checked = True Then
            txt_server.Enabled = True
            txt_username.Enabled = True
            txt_password.Enabled = True
            txt_RemoteDir.Enabled = True
        Else
            txt_server.Enabled = False
            txt_username.Enabled = False
            txt_password.Enabled = False
            txt_RemoteDir.Enabled = False
        End If
    End Sub
End Class
