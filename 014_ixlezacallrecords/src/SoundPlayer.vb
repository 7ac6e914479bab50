' Shows a form that plays back a set of recorded calls. The constructor reads the configured PBX
' interface type and chooses an export path. Each path pulls every recording's audio from the
' database, writes it to a file in the application directory and queues it in the embedded Windows
' Media Player playlist. For the two import-server types, a recording not yet stored in
' PHONE_CallsRecords is first requested through a download status and then polled once a second
' until it is ready. Other types read the bytes by file name over an ADO connection that is open
' only while that export runs. When the current item changes, the labels and the note box are
' refilled, the note is written back when editing ends or playback finishes, and every exported
' file is deleted when the form closes.
Imports Core
Imports Core.IO
Imports Core.NETCore.Hardware.PBX
Imports Core.NETCore.UserInterface
Imports System.Threading
Imports System.Data.SqlClient

Public Class SoundPlayer
#Region "Promenne"
    ''' <summary>
    ''' Opened and closed inside the constructor for the non-import-server types only, so
    ''' GetCallRecordBytes can reach the file store only during ExportAudioFiles.
    ''' </summary>
    Private AdoSQLFiles As New ADODB.Connection
    Private iFileName As String = ""
    ''' <summary>
    ''' Collection of recordings to play, addressed by 1-based index in the export loops, by
    ''' upper-case file name with ".WAV" in the AudioRecordsNew mode, and by record ID in the
    ''' import-server modes.
    ''' </summary>
    Private iFileCollection As PhoneRecordInfoCollection
    ''' <summary>
    ''' Every path written to disk by either export method, kept so SoundPlayer_FormClosing can
    ''' delete them.
    ''' </summary>
    Private iExportedFiles As New System.Collections.Generic.List(Of String)

    'Pokud je fyzické PBX interface rùzné od nuly 
    Dim iPBXType As NETCore.Hardware.PBX.PBXInterfaceType = PBXInterfaceType.Default
#End Region

#Region "KONSTRUKTOR "

    Sub New(ByVal FileCol As PhoneRecordInfoCollection)

        Try

            ' This call is required by the designer.
            InitializeComponent()
            ' The type must be read before the Select below, and it is also used later by
            ' SetMediaInfo and SavePoznamka to decide how the current media is matched to a
            ' collection item.
            iPBXType = Core.Setting.SettingForPBX.UsedPBXInterfaceType

            iFileCollection = FileCol

            Select Case iPBXType

                'NextImportServer
                Case PBXInterfaceType.NextImportServer

                    ' Both import-server variants use the same polling export and need no ADO
                    ' connection.
                    Me.ExportAudioFiles3CX()

                Case PBXInterfaceType.NextImportServerWithDownload

                    Me.ExportAudioFiles3CX()


                Case Else
                    ' The connection stays open only for the duration of ExportAudioFiles and is
                    ' closed right after it.
                    Me.AdoSQLFiles.Open("Provider=SQLOLEDB.1;Persist Security Info=False;User ID=sa;Initial Catalog=sn_data;Data Source=" & Setting.SettingForCallRecorder.CallRecorderSQLStoreServerIPAdress.ToString & ";Use Procedure for Prepare=1;Auto Translate=True;Packet Size=4096;Workstation ID=WKS01;Use Encryption for Data=False;Tag with column collation when possible=False", Setting.SettingForCallRecorder.CallRecorderSQLStoreUser.ToString, Setting.SettingForCallRecorder.CallRecorderSQLStorePassword.ToString)
                    Call ExportAudioFiles()
                    Me.AdoSQLFiles.Close()
            End Select

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba :" & ex.ToString)
        End Try


    End Sub

#End Region


#Region "Funkce"


    ''' <summary>
    ''' Returns the "Soubor" column of the first AudioRecords_Files row whose Filename matches the
    ''' parameter with LIKE. It returns Nothing when no row matches or when any error occurs, and
    ''' ExportAudioFiles skips the file in either case.
    ''' </summary>
    Function GetCallRecordBytes(ByVal FileName As String) As Byte()

        Try

            Dim oRS As New ADODB.Recordset
            Dim oCmd As New ADODB.Command
            oCmd.ActiveConnection = Me.AdoSQLFiles
            oCmd.CommandText = "SELECT * from AudioRecords_Files WHERE Filename Like ?"
            oCmd.Parameters.Append(oCmd.CreateParameter("Filename", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 4000, FileName))
            oRS.Open(oCmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If oRS.EOF = False Then
                Dim arr() As Byte = oRS.Fields("Soubor").Value
                GetCallRecordBytes = arr
            Else
                GetCallRecordBytes = Nothing
            End If

            oRS.Close()
            oRS = Nothing

        Catch ex As Exception
            GetCallRecordBytes = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the byte length of the stored CallRecord for the given ID. ISNULL maps a NULL column
    ''' to 0, and a missing row or any exception also ends as 0. The export treats 0 as "not
    ''' downloaded yet" and sends a download request.
    ''' </summary>
    Function Get3CXCallRecordLenght(ByVal ID As Integer) As Long

        Dim oSQLCommand As New SqlClient.SqlCommand

        Try
            oSQLCommand.CommandText = "SELECT ISNULL(DATALENGTH(CallRecord),0)  FROM PHONE_CallsRecords WHERE ID=" & ID
            oSQLCommand.Connection = NETCore.Database.Connection
            Return oSQLCommand.ExecuteScalar

        Catch ex As Exception
            Return 0
        Finally
            NETCore.Database.Close(oSQLCommand)
        End Try
    End Function

    ''' <summary>
    ''' Reads the download status for a record, with a NULL column mapped to -1 and any exception
    ''' also returning -1. ExportAudioFiles3CX keeps polling only while the value is 1 and fetches
    ''' the audio once it is 3.
    ''' </summary>
    Function Get3CXCallRecordStatus(ByVal ID As Integer) As PBX.Enums.ThreeCXServerCommunicationStatus

        Dim oSQLCommand As New SqlClient.SqlCommand

        Try
            oSQLCommand.CommandText = "SELECT ISNULL(DownloadCallRecordRequest,-1) as Status FROM PHONE_CallsRecords WITH (NOLOCK) WHERE ID=" & ID
            oSQLCommand.Connection = NETCore.Database.Connection
            Return oSQLCommand.ExecuteScalar

        Catch ex As Exception
            Return -1
        Finally
            NETCore.Database.Close(oSQLCommand)
        End Try
    End Function

    ''' <summary>
    ''' Reads the CallRecord bytes of the first matching row. A missing row or any read or cast
    ''' error returns Nothing, so the caller exports nothing for that record.
    ''' </summary>
    Function GetCallRecordBytes3CX(ByVal ID As Integer) As Byte()

        Dim oSQLCommand As New SqlClient.SqlCommand
        Dim oRcs As SqlDataReader = Nothing

        Try
            oSQLCommand.CommandText = "SELECT CallRecord from PHONE_CallsRecords WITH (NOLOCK) WHERE ID=" & ID
            oSQLCommand.Connection = NETCore.Database.Connection
            oRcs = oSQLCommand.ExecuteReader
            If oRcs.Read Then
                Return oRcs("CallRecord")
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing
        Finally
            NETCore.Database.Close(oRcs, oSQLCommand)
        End Try
    End Function

    Function LoadPoznamka(ByVal IDZaznam As Integer) As String
        Dim oSQLCommand As New SqlClient.SqlCommand
        Dim oRcs As System.Data.SqlClient.SqlDataReader = Nothing

        Try

            oSQLCommand.CommandText = "SELECT Poznamka From  PHONE_CallsRecords WITH (NOLOCK) WHERE ID=" & IDZaznam
            oSQLCommand.Connection = NETCore.Database.Connection
            ' Concatenating with "" turns a missing row or a NULL note into an empty string before
            ' trimming.
            LoadPoznamka = Trim(oSQLCommand.ExecuteScalar & "")


        Catch ex As Exception
            LoadPoznamka = ""
        Finally
            NETCore.Database.Close(oSQLCommand)
        End Try
    End Function

    ''' <summary>
    ''' Writes the note box back to the record that belongs to the media now playing.
    ''' </summary>
    Sub SavePoznamka()
        Dim oSQLCommand As New SqlClient.SqlCommand
        Dim IDZaznam As Integer = -1


        ' The import-server modes find the item by the RecordID tag that ExportAudioFiles3CX
        ' stored on each media. AudioRecordsNew rebuilds the collection key from the media name,
        ' for example "call_01" becomes "CALL_01.WAV". In any other mode IDZaznam stays -1.
        Select Case iPBXType
            Case PBXInterfaceType.NextImportServer
                ' This lookup runs outside the Try below, so a missing current media or an unknown
                ' record ID throws to the calling event handler.
                IDZaznam = iFileCollection.ItembyRecordID(AxWindowsMediaPlayer1.currentMedia.getItemInfo("RecordID")).IDZaznamu
            Case PBXInterfaceType.NextImportServerWithDownload
                IDZaznam = iFileCollection.ItembyRecordID(AxWindowsMediaPlayer1.currentMedia.getItemInfo("RecordID")).IDZaznamu
            Case PBXInterfaceType.AudioRecordsNew
                IDZaznam = iFileCollection.Item(AxWindowsMediaPlayer1.currentMedia.name.ToString.ToUpper & ".WAV").IDZaznamu
        End Select

        Try

            ' The note text is passed as a parameter, while the record ID is an integer
            ' concatenated into the SQL text.
            oSQLCommand.CommandText = "UPDATE PHONE_CallsRecords SET Poznamka=@Poznamka WHERE ID=" & IDZaznam
            oSQLCommand.Parameters.AddWithValue("@Poznamka", Trim(txtPoznamka.Text & ""))
            oSQLCommand.Connection = NETCore.Database.Connection
            oSQLCommand.ExecuteNonQuery()

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString)
        Finally
            NETCore.Database.Close(oSQLCommand)
        End Try
    End Sub

#End Region

#Region "Prehravac"

    ''' <summary>
    ''' Export path for the non-import-server types. The bytes are looked up by file name, so the
    ''' media carry no RecordID tag.
    ''' </summary>
    Private Sub ExportAudioFiles()

        'Export a nahrání záznamù do prehravace
        Try
            UI.TaskShow(Nothing, "Načítám audio záznamy.", "Probíha export audio záznamů")

            Dim oFile As New Files.File
            Dim I As Integer = 1
            Dim sPath As String = ""

            AxWindowsMediaPlayer1.currentPlaylist.clear()
            ' Errors while writing a single file are swallowed, which leaves sPath empty, so that
            ' recording is skipped and the loop goes on with the next one.
            For I = 1 To iFileCollection.Count
                Dim bFSData() As Byte = GetCallRecordBytes(iFileCollection.Item(I).FileName.ToString)

                If bFSData IsNot Nothing Then

                    sPath = ""
                    Try
                        sPath = oFile.ExportToDisc(bFSData, My.Application.Info.DirectoryPath, iFileCollection.Item(I).FileName.ToString)
                    Catch
                    End Try

                    If sPath <> "" Then
                        iExportedFiles.Add(sPath)
                        AxWindowsMediaPlayer1.currentPlaylist.appendItem(AxWindowsMediaPlayer1.newMedia(sPath))
                    End If

                End If

            Next

            UI.TaskHide()

            ' Playback starts only if at least one file made it into the playlist. Otherwise an
            ' error is shown and the fields are blanked and locked.
            If AxWindowsMediaPlayer1.currentPlaylist.count > 0 Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                Call SetMediaInfo()
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Nastala chyba při stahování audio náhrávek!" & Chr(13) & Chr(10) & "Kontaktujte dodavatele systému.", vbCritical)
                AxWindowsMediaPlayer1.currentPlaylist.clear()

                DisableControls()
            End If

        Catch ex As Exception
            UI.TaskHide()
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Export path for the import-server types. A recording that is already stored is exported at
    ''' once, and a missing one is requested and then polled.
    ''' </summary>
    Private Sub ExportAudioFiles3CX()

        Dim oFile As New Files.File
        Dim I As Integer = 1
        Dim sPath As String = ""
        Dim bRequestError As Boolean = False
        Dim bWait As Integer = 0
        Dim RecordStatus As PBX.Enums.ThreeCXServerCommunicationStatus

        'Export a nahrání záznamù do prehravace
        Try

            UI.MultitaskShow(Nothing, False)
            UI.MultitaskChange("Načítám audio záznamy.", "Probíha export audio záznamů")

            AxWindowsMediaPlayer1.currentPlaylist.clear()

            ' Získáme jednotlivá MP3 podle pozadavku
            For I = 1 To iFileCollection.Count
                Dim bFSData() As Byte
                ' The file name serves as the key of the progress task, so every later
                ' TaskProgressValue call for this record uses the same string.
                UI.Multitask.Add(iFileCollection.Item(I).FileName, "Probíha přenos audio záznamu ", iFileCollection.Item(I).FileName)
                UI.Multitask.TaskProgressValue(iFileCollection.Item(I).FileName) = 0

                'Pokud MP3 neexistuje , pak se nejprve
                If Get3CXCallRecordLenght(iFileCollection.Item(I).IDZaznamu) = 0 Then

                    'Odeslání požadavku na stažení audio souboru telefonní ústredny
                    If PBX.UI.SetRequestDownloadCallRecordStatus(iFileCollection.Item(I).IDZaznamu, 1) = True Then
                        ' Treated as pending, so the poll loop below runs at least once after a
                        ' successful request.
                        RecordStatus = 1
                        'Pokud byl požadavek odeslán na HelperServer tak se audio soubor stáhne z telefonní ústredny
                        While RecordStatus = 1
                            ' bWait counts seconds, so the progress bar shows 0 to 19 while
                            ' waiting rather than a percentage.
                            UI.Multitask.TaskProgressValue(iFileCollection.Item(I).FileName) = bWait

                            'Pokud neprobehlo stažení do 20 sekund , pak se zrada export
                            If bWait = 20 Then
                                bWait = 0
                                ' When the status is still 1 after 20 polls (about 20 seconds),
                                ' the jump to noData also skips all remaining records in the
                                ' collection.
                                bRequestError = True
                                'Tím se vyvolá chyba
                                GoTo noData
                            End If

                            'Získání status odeslaného požadavku
                            RecordStatus = Get3CXCallRecordStatus(iFileCollection.Item(I).IDZaznamu)
                            ' Status 3 means the audio is stored. It is fetched and queued, and
                            ' because the status is no longer 1 the loop ends after this pass's
                            ' one-second sleep.
                            If RecordStatus = 3 Then
                                bFSData = GetCallRecordBytes3CX(iFileCollection.Item(I).IDZaznamu)
                                If bFSData IsNot Nothing Then
                                    sPath = ""
                                    Try
                                        sPath = oFile.ExportToDisc(bFSData, My.Application.Info.DirectoryPath, System.IO.Path.GetFileName(iFileCollection.Item(I).FileName.ToString))
                                    Catch
                                    End Try

                                    If sPath <> "" Then
                                        iExportedFiles.Add(sPath)
                                        Dim oMedia As WMPLib.IWMPMedia = AxWindowsMediaPlayer1.newMedia(sPath)
                                        ' The RecordID tag is what SetMediaInfo and SavePoznamka
                                        ' use later to find the matching collection item.
                                        oMedia.setItemInfo("RecordID", iFileCollection.Item(I).IDZaznamu)
                                        AxWindowsMediaPlayer1.currentPlaylist.appendItem(oMedia)
                                    End If
                                End If
                                UI.Multitask.TaskProgressValue(iFileCollection.Item(I).FileName) = 100
                            End If
                            Thread.Sleep(1000)
                            bWait += 1
                        End While

                    End If

                Else

                    UI.Multitask.TaskProgressValue(iFileCollection.Item(I).FileName) = 100
                    ' Načtení audio souboru z již existujícího záznamu
                    bFSData = GetCallRecordBytes3CX(iFileCollection.Item(I).IDZaznamu)

                    If bFSData IsNot Nothing Then

                        sPath = ""
                        Try
                            sPath = oFile.ExportToDisc(bFSData, My.Application.Info.DirectoryPath, System.IO.Path.GetFileName(iFileCollection.Item(I).FileName.ToString))
                        Catch
                        End Try

                        If sPath <> "" Then
                            iExportedFiles.Add(sPath)
                            Dim oMedia As WMPLib.IWMPMedia = AxWindowsMediaPlayer1.newMedia(sPath)
                            oMedia.setItemInfo("RecordID", iFileCollection.Item(I).IDZaznamu)
                            AxWindowsMediaPlayer1.currentPlaylist.appendItem(oMedia)
                        End If

                    End If
                End If
                ' nastavení ukazatel u progress baru 0 , protože dalsí varianta je až probihá stahovaní souboru z telefoní ustredny
                bWait = 0
            Next

' Reached either normally after the loop or through the timeout jump, in which case bRequestError
' is set.
noData:

            If bRequestError Then
                Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se navázat komunikaci s telefonním serverem !" & Chr(13) & Chr(10) & "Kontaktujte dodavatele systému.", MsgBoxStyle.Critical)
                AxWindowsMediaPlayer1.currentPlaylist.clear()
                DisableControls()
            ElseIf AxWindowsMediaPlayer1.currentPlaylist.count > 0 Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                Call SetMediaInfo()
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Nastala chyba při stahování audio náhrávek!" & Chr(13) & Chr(10) & "Kontaktujte dodavatele systému.", MsgBoxStyle.Critical)
                AxWindowsMediaPlayer1.currentPlaylist.clear()
                DisableControls()
            End If

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString)
        Finally
            ' The finally block runs after success, timeout or exception. It resets the download
            ' status to -1 for every record in the collection, including records that were never
            ' requested.
            UI.MultitaskHide()

            ' Odesleme pozadavek na ukonceni prenosu audio souborù DownloadRecord
            For I = 1 To iFileCollection.Count
                PBX.UI.SetRequestDownloadCallRecordStatus(iFileCollection.Item(I).IDZaznamu, -1)
            Next
        End Try

    End Sub


    ''' <summary>
    ''' Puts placeholder text into the fields and disables the note box so it cannot be edited while
    ''' nothing is loaded.
    ''' </summary>
    Private Sub DisableControls()

        lblJmenoSouboru.Text = "---"
        lblPartnerNazev.Text = "---"

        lblDelka.Text = "---"
        txtPoznamka.Text = "---"

        txtPoznamka.Enabled = False

    End Sub

    ''' <summary>
    ''' Refills the file name, partner name and note for the current media, using the same per-mode
    ''' matching as SavePoznamka. Any exception, such as no current media or no matching item, is
    ''' swallowed and leaves the fields as they were.
    ''' </summary>
    Private Sub SetMediaInfo()

        Try

            Select Case iPBXType

                Case PBXInterfaceType.AudioRecordsNew
                    ' The displayed name is the media name in upper case with ".WAV" appended,
                    ' whatever the extension of the exported file.
                    Me.lblJmenoSouboru.Text = Me.AxWindowsMediaPlayer1.currentMedia.name.ToUpper & ".WAV"
                    Me.lblPartnerNazev.Text = iFileCollection.Item(AxWindowsMediaPlayer1.currentMedia.name.ToUpper & ".WAV").Jmeno.ToString
                    txtPoznamka.Text = LoadPoznamka(iFileCollection.Item(AxWindowsMediaPlayer1.currentMedia.name.ToUpper & ".WAV").IDZaznamu)

                Case PBXInterfaceType.NextImportServer
                    'Načtení ovládacích prvkù 
                    Me.lblJmenoSouboru.Text = Me.AxWindowsMediaPlayer1.currentMedia.name.ToUpper() & ".WAV"
                    Me.lblPartnerNazev.Text = Me.iFileCollection.ItembyRecordID(Me.AxWindowsMediaPlayer1.currentMedia.getItemInfo("RecordID")).Jmeno.ToString
                    txtPoznamka.Text = LoadPoznamka(iFileCollection.ItembyRecordID(AxWindowsMediaPlayer1.currentMedia.getItemInfo("RecordID")).IDZaznamu)

                Case PBXInterfaceType.NextImportServerWithDownload
                    'Načtení ovládacích prvkù 
                    Me.lblJmenoSouboru.Text = Me.AxWindowsMediaPlayer1.currentMedia.name.ToUpper() & ".WAV"
                    Me.lblPartnerNazev.Text = Me.iFileCollection.ItembyRecordID(Me.AxWindowsMediaPlayer1.currentMedia.getItemInfo("RecordID")).Jmeno.ToString
                    txtPoznamka.Text = LoadPoznamka(iFileCollection.ItembyRecordID(AxWindowsMediaPlayer1.currentMedia.getItemInfo("RecordID")).IDZaznamu)
            End Select

        Catch
        End Try

    End Sub


#End Region

#Region "Obsluha udalostí"


    ''' <summary>
    ''' Deletes every exported file that still exists. A failed delete is ignored so the remaining
    ''' files are still tried.
    ''' </summary>
    Private Sub SoundPlayer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            UI.TaskShow(Nothing, "Odstraňuji dočasné soubory.", "Odstraňují se  dočasné audio soubory.")

            For Each sFile As String In iExportedFiles
                If System.IO.File.Exists(sFile) Then
                    Try
                        System.IO.File.Delete(sFile)
                    Catch
                    End Try
                End If
            Next

            UI.TaskHide()
        Catch

            UI.TaskHide()

        End Try

    End Sub

    ''' <summary>
    ''' Saves the note whenever the user leaves edit mode in the note box.
    ''' </summary>
    Private Sub txtPoznamka_AfterExitEditMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoznamka.AfterExitEditMode

        Call SavePoznamka()

    End Sub

    Private Sub BtnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnd.Click

        ' The player is stopped, its playlist cleared and the control disposed before Close raises
        ' FormClosing, which then deletes the exported files.
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        AxWindowsMediaPlayer1.currentPlaylist.clear()

        AxWindowsMediaPlayer1.Dispose()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires when the playlist moves to another item, so the labels and the note follow the
    ''' recording being played.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_CurrentItemChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_CurrentItemChangeEvent) Handles AxWindowsMediaPlayer1.CurrentItemChange

        SetMediaInfo()

    End Sub

    Private Sub AxWindowsMediaPlayer1_MediaChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_MediaChangeEvent) Handles AxWindowsMediaPlayer1.MediaChange

        'Doplnìní délky audio záznamu
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then

            ' The duration string is filled in only when the change arrives while playback is
            ' running.
            lblDelka.Text = AxWindowsMediaPlayer1.currentMedia.durationString
        End If

        'Pokud se audio soubor ukonèí
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsMediaEnded Then

            ' The note is also saved when a recording finishes playing, in case the user never
            ' left edit mode.
            SavePoznamka()
        End If
    End Sub

#End Region

End Class
