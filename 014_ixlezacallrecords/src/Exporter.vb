' Exports stored call recordings to disk, or mails one of them, choosing the data path by the PBX
' interface type read in the constructor. For ThreeCX and ThreeCX6 the recording is a blob in
' PHONE_CallsRecords on the shared Core.NETCore.Database connection. When that blob is empty, the
' code sets a download request, polls the status column once a second for up to 20 checks, and
' exports once the status reads Downloaded. For any other type, an ADO connection to
' AudioRecords_Files is opened around the work and bytes are looked up by file name. Every path
' writes through Files.File.ExportToDisc, and the mail paths delete the written file afterwards.
Imports System.Data.SqlClient
Imports System.IO
Imports ADODB
Imports Core.IO
Imports Core.PBX.Enums
Imports Core.NETCore.Hardware.PBX
Imports Core.Setting.SettingForCallRecorder
Imports Core.Setting.SettingForPBX

Public Class Exporter
    ''' <summary>
    ''' ADO connection read only by GetCallRecordBytes. Export and SendbyEmail open it before the
    ''' non-ThreeCX work and close it afterwards, so calling GetCallRecordBytes while it is closed
    ''' makes the query fail and return Nothing.
    ''' </summary>
    Private AdoSQLFiles As New ADODB.Connection
    Private iFileName As String = ""
    ''' <summary>
    ''' Records to process, indexed from 1. Export walks all of them, while the mail methods use
    ''' only item 1.
    ''' </summary>
    Private iFileCollection As PhoneRecordInfoCollection
    ''' <summary>
    ''' Decides in Export and SendbyEmail between the ThreeCX blob path and the ADO store path.
    ''' </summary>
    Private iPBXType As PBXInterfaceType = Nothing

    ''' <summary>
    ''' Stores the collection and reads the interface type from the imported settings. A failure
    ''' only shows a message box, and the object is still created.
    ''' </summary>
    Public Sub New(ByVal FileCol As PhoneRecordInfoCollection)
        'Konstructor
        Try
            iPBXType = UsedPBXInterfaceType
            iFileCollection = FileCol
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba :" & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a target folder and runs the export that matches iPBXType. Cancelling the dialog
    ''' exports nothing.
    ''' </summary>
    Public Sub Export()
        Dim folder As String = My.Application.Info.DirectoryPath
        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog()

        fbd.ShowNewFolderButton = True
        fbd.Description = "Vyberte cílovou složku pro uložení audio nahrávek"

        If (fbd.ShowDialog = DialogResult.OK) Then
            folder = fbd.SelectedPath
            ' ThreeCX and ThreeCX6 share one path, and every other type goes to the ADO store.
            Select Case iPBXType
                Case PBXInterfaceType.ThreeCX
                    ExportAudioFiles3CX(folder)
                Case PBXInterfaceType.ThreeCX6
                    ExportAudioFiles3CX(folder)
                Case Else
                    ' The connection must be open before ExportAudioFiles, because
                    ' GetCallRecordBytes reads through it. The Finally closes it even when the
                    ' export throws.
                    AdoSQLFiles.Open("Provider=SQLOLEDB.1;Persist Security Info=False;User ID=sa;Initial Catalog=sn_data;Data Source=" & CallRecorderSQLStoreServerIPAdress.ToString & ";Use Procedure for Prepare=1;Auto Translate=True;Packet Size=4096;Workstation ID=WORKSTATION01;Use Encryption for Data=False;Tag with column collation when possible=False", CallRecorderSQLStoreUser.ToString, CallRecorderSQLStorePassword.ToString)
                    Try
                        ExportAudioFiles(folder)
                    Finally
                        AdoSQLFiles.Close()
                    End Try
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Looks up a row in AudioRecords_Files by file name and returns its Soubor column. It returns
    ''' Nothing when no row matches or any error occurs, including a closed AdoSQLFiles.
    ''' </summary>
    Public Function GetCallRecordBytes(ByVal FileName As String) As Byte()
        'možno využít pro odesílání přes email...
        Dim rstemp As New ADODB.Recordset()
        Try

            ' Single quotes are doubled so the name stays inside the SQL literal. Because the
            ' match uses LIKE, percent signs and underscores in the name act as wildcards, and
            ' only the first returned row is read.
            rstemp.Open("SELECT * from AudioRecords_Files WHERE Filename Like '" & Replace(FileName, "'", "''") & "'", Me.AdoSQLFiles, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly)
            If Not rstemp.EOF Then
                GetCallRecordBytes = rstemp.Fields("Soubor").Value
            Else
                GetCallRecordBytes = Nothing
            End If

            rstemp.Close()
            rstemp = Nothing

        Catch
            ' Closes the recordset only if Open got that far, so a failure inside Open does not
            ' raise a second error here.
            If rstemp IsNot Nothing AndAlso (rstemp.State And ObjectStateEnum.adStateOpen) <> 0 Then rstemp.Close()
            GetCallRecordBytes = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the blob size in bytes, or 0 for a NULL blob. With a Long return type, an
    ''' ExecuteScalar result of Nothing (no row) and the Nothing returned on error also become 0.
    ''' The ThreeCX paths read 0 as not yet downloaded and answer with a download request.
    ''' </summary>
    Public Function Get3CXCallRecordLenght(ByVal ID As Integer) As Long
        'možno využít pro odesílání přes email...

        Dim SqlCommand As New SqlCommand

        Try

            ' ID is an Integer, so the concatenated text holds only digits.
            SqlCommand.CommandText = "SELECT ISNULL(DATALENGTH(CallRecord),0)  FROM PHONE_CallsRecords WHERE ID=" & ID
            SqlCommand.Connection = Core.NETCore.Database.Connection
            Return SqlCommand.ExecuteScalar
        Catch
            Return Nothing
        Finally
            Core.NETCore.Database.Close(SqlCommand)
        End Try

    End Function

    ''' <summary>
    ''' Reads DownloadCallRecordRequest, with NULL mapped to -1 by ISNULL and any error also
    ''' returned as -1. The polling loops stop as soon as this returns anything other than
    ''' DownloadInProgress.
    ''' </summary>
    Public Function Get3CXCallRecordStatus(ByVal ID As Integer) As ThreeCXServerCommunicationStatus
        'možno využít pro odesílání přes email...

        Dim SqlCommand As New SqlCommand

        Try

            ' NOLOCK lets the poll read the status without waiting on locks held by whoever
            ' updates the row.
            SqlCommand.CommandText = "SELECT ISNULL(DownloadCallRecordRequest,-1) as Status FROM PHONE_CallsRecords WITH (NOLOCK) WHERE ID=" & ID
            SqlCommand.Connection = Core.NETCore.Database.Connection
            Return SqlCommand.ExecuteScalar

        Catch
            Return -1
        Finally
            Core.NETCore.Database.Close(SqlCommand)
        End Try

    End Function

    ''' <summary>
    ''' Returns the CallRecord blob, or Nothing when no row matches or the read fails. A NULL blob
    ''' cannot be cast to Byte(), so it also ends as Nothing through the Catch.
    ''' </summary>
    Public Function GetCallRecordBytes3CX(ByVal ID As Integer) As Byte()
        'možno využít pro odesílání přes email...
        Dim SqlCommand As New SqlCommand
        Dim DataReader As SqlDataReader = Nothing


        Try

            SqlCommand.CommandText = "SELECT CallRecord from PHONE_CallsRecords WITH (NOLOCK) WHERE ID=" & ID
            SqlCommand.Connection = Core.NETCore.Database.Connection


            DataReader = SqlCommand.ExecuteReader
            If DataReader.Read Then
                Return CType(DataReader.Item("CallRecord"), Byte())
            Else
                Return Nothing
            End If

        Catch
            ' The Finally below passes reader and command to Database.Close on every path,
            ' including these early Returns.
            Return Nothing
        Finally
            Core.NETCore.Database.Close(DataReader, SqlCommand)
        End Try
    End Function

    ''' <summary>
    ''' Writes each record's bytes from the ADO store into TargetFolder under a task window.
    ''' AdoSQLFiles must already be open, and records whose bytes are not found are skipped without
    ''' notice.
    ''' </summary>
    Private Sub ExportAudioFiles(ByVal TargetFolder As String)
        Dim FileData As Byte()
        Dim i As Integer = 1
        Dim PCName As String = ""
        Dim PartnerName As String


        Try

            Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Načítám audio záznamy.", "Probíha export audio záznamů", "")

            Dim File As New Files.File

            i = 1
            PCName = ""

            For i = 1 To iFileCollection.Count

                PartnerName = ""

                ' Output name: Jmeno trimmed, with spaces turned into underscores, then "_" and
                ' the stored FileName. For example, Jmeno "A B" and FileName "rec1.wav" give
                ' "A_B_rec1.wav", and a blank Jmeno leaves just the FileName.
                If Trim(iFileCollection(i).Jmeno.ToString).Length > 0 Then


                    PartnerName = Replace(Trim(iFileCollection(i).Jmeno.ToString), " ", "_") & "_" & iFileCollection(i).FileName.ToString


                Else
                    PartnerName = iFileCollection(i).FileName.ToString
                End If


                FileData = Me.GetCallRecordBytes(iFileCollection(i).FileName.ToString)

                If FileData IsNot Nothing Then
                    PCName = File.ExportToDisc(FileData, TargetFolder, PartnerName)
                End If
            Next

            Core.NETCore.UserInterface.UI.TaskHide()
            Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.OkOnly, Nothing, "")

        Catch ex As Exception
            ' A failure partway through hides the window and reports the error, and files already
            ' written stay on disk.
            Core.NETCore.UserInterface.UI.TaskHide()
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' Exports each record through the ThreeCX blob table, first asking the server for a download
    ''' when the blob is empty. A record whose request flag cannot be set is skipped, with its
    ''' progress left at 0.
    ''' </summary>
    Private Sub ExportAudioFiles3CX(ByVal TargetFolder As String)

        Dim FileData As Byte()
        Dim i As Integer = 1
        Dim PCName As String = ""
        Dim PartnerName As String


        Try

            Core.NETCore.UserInterface.UI.MultitaskShow(Nothing, False)
            Core.NETCore.UserInterface.UI.MultitaskChange("Načítám audio záznamy.", "Probíha export audio záznamů", "")

            Dim File As New Files.File

            PCName = ""
            Dim ServerStatus As ThreeCXServerCommunicationStatus
            Dim NoconnectionToServer As Boolean = False
            Dim ServercommunicationTimeout As Integer = 0
            For i = 1 To iFileCollection.Count

                ' Records with a blank FileName get no progress entry and are skipped. FileName is
                ' also the key of the progress entry.
                If Trim(iFileCollection(i).FileName.ToString).Length > 0 Then

                    'Přidáme do managera úloh
                    Core.NETCore.UserInterface.UI.Multitask.Add(iFileCollection(i).FileName, "Probíha přenos audio záznamu ", iFileCollection(i).FileName)

                    'nastavíme průběh

                    Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(i).FileName) = 0


                    'Pokud je už záznam stažen, je jeho délka větší než 0
                    If Get3CXCallRecordLenght(iFileCollection(i).IDZaznamu) = 0 Then
                        ' The flag write must succeed before waiting, because the loop ends only
                        ' when the stored status changes away from DownloadInProgress.
                        If Core.PBX.UI.SetRequestDownloadCallRecordStatus(iFileCollection(i).IDZaznamu, ThreeCXServerCommunicationStatus.DownloadInProgress) Then
                            ServerStatus = ThreeCXServerCommunicationStatus.DownloadInProgress
                            ' Each pass shows the counter as progress, checks the status, sleeps a
                            ' second and counts up. Checks happen with the counter at 0 through
                            ' 19, about 20 seconds in all, and the pass that finds 20 gives up.
                            While (ServerStatus = ThreeCXServerCommunicationStatus.DownloadInProgress)

                                'Jakmile se podaří nastavit status záznamu na požadavek stahování z telef. serveru, začíná čekadlo
                                Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(i).FileName) = ServercommunicationTimeout

                                If ServercommunicationTimeout = 20 Then
                                    ServercommunicationTimeout = 0
                                    NoconnectionToServer = True
                                    ' Exit For leaves the whole record loop, so records after the
                                    ' one that timed out are not exported in this run. The message
                                    ' after the loop then reports the lost connection.
                                    Exit For
                                End If

                                ServerStatus = Get3CXCallRecordStatus(iFileCollection(i).IDZaznamu)

                                ' On Downloaded the file is written and progress is set to 100.
                                ' The loop still sleeps once more, then ends because the status is
                                ' no longer DownloadInProgress.
                                If ServerStatus = ThreeCXServerCommunicationStatus.Downloaded Then

                                    'Sestavení názvu souboru
                                    PartnerName = ""
                                    If Trim(iFileCollection(i).Jmeno.ToString).Length > 0 Then
                                        ' Naming matches the ADO path, except that
                                        ' Path.GetFileName keeps only the last segment, so a
                                        ' stored "calls\rec1.wav" contributes "rec1.wav".
                                        PartnerName = Replace(Trim(iFileCollection(i).Jmeno.ToString), " ", "_") & "_" & Path.GetFileName(iFileCollection(i).FileName.ToString)
                                    Else
                                        PartnerName = Path.GetFileName(iFileCollection(i).FileName.ToString)
                                    End If

                                    'pokud je dostupný BLOB data se záznamem, vytvoříme soubor
                                    FileData = GetCallRecordBytes3CX(iFileCollection(i).IDZaznamu)
                                    If FileData IsNot Nothing Then
                                        PCName = File.ExportToDisc(FileData, TargetFolder, PartnerName)
                                    End If
                                    'Nastavíme proces na 100% - hotovo

                                    Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(i).FileName) = 100

                                End If

                                Threading.Thread.Sleep(1000)

                                ServercommunicationTimeout += 1

                            End While

                        End If
                    Else
                        'Pokud již ve storu existuje záznam s daleností větší než 0, tak ho rovnou exportujeme
                        Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(i).FileName) = 100

                        PartnerName = ""
                        If Trim(iFileCollection(i).Jmeno.ToString).Length > 0 Then
                            PartnerName = Replace(Trim(iFileCollection(i).Jmeno.ToString), " ", "_") & "_" & Path.GetFileName(iFileCollection(i).FileName.ToString)
                        Else
                            PartnerName = Path.GetFileName(iFileCollection(i).FileName.ToString)
                        End If

                        FileData = GetCallRecordBytes3CX(iFileCollection(i).IDZaznamu)
                        If FileData IsNot Nothing Then
                            PCName = File.ExportToDisc(FileData, TargetFolder, PartnerName)
                        End If

                    End If

                    ' Reset so each record starts with its own 20-check budget.
                    ServercommunicationTimeout = 0

                End If
            Next

            ' On timeout the window stays up behind the error message and is hidden by the
            ' Finally.
            If NoconnectionToServer Then
                Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se navázat komunikaci s telefonním serverem !" & vbNewLine & "Kontaktujte dodavatele systému.", MsgBoxStyle.Critical, Nothing, "")
            Else
                Core.NETCore.UserInterface.UI.MultitaskHide()
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.OkOnly, Nothing, "")
            End If

        Catch ex As Exception
            Core.NETCore.UserInterface.UI.MultitaskHide()
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        Finally
            ' Sets the request flag to -1 for every record in the collection, whether or not it
            ' was flagged, so nothing is left requested after success, timeout or error.
            Core.NETCore.UserInterface.UI.MultitaskHide()
            For i = 1 To iFileCollection.Count
                Core.PBX.UI.SetRequestDownloadCallRecordStatus(iFileCollection(i).IDZaznamu, -1)
            Next
        End Try

    End Sub

    ''' <summary>
    ''' Mails item 1 as an attachment, staging the file in the application directory. The send
    ''' methods delete the staged file afterwards.
    ''' </summary>
    Public Sub SendbyEmail(ByVal MailTo As String, ByVal MailSubject As String, ByVal MailText As String)
        Dim FolderName As String = My.Application.Info.DirectoryPath
        Select Case iPBXType
            Case PBXInterfaceType.ThreeCX
                SendAudioFile3CX(FolderName, MailTo, MailSubject, MailText)
            Case PBXInterfaceType.ThreeCX6
                SendAudioFile3CX(FolderName, MailTo, MailSubject, MailText)
            Case Else
                AdoSQLFiles.Open("Provider=SQLOLEDB.1;Persist Security Info=False;User ID=sa;Initial Catalog=sn_data;Data Source=" & CallRecorderSQLStoreServerIPAdress.ToString & ";Use Procedure for Prepare=1;Auto Translate=True;Packet Size=4096;Workstation ID=WORKSTATION01;Use Encryption for Data=False;Tag with column collation when possible=False", CallRecorderSQLStoreUser.ToString, CallRecorderSQLStorePassword.ToString)
                SendAudioFile(FolderName, MailTo, MailSubject, MailText)
                ' SendAudioFile catches exceptions from its body, so a failed export or send
                ' returns normally and this Close runs.
                AdoSQLFiles.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Exports only item 1 from the ADO store, sends it with the system SMTP settings and then
    ''' removes the file.
    ''' </summary>
    Private Sub SendAudioFile(ByVal TargetFolder As String, ByVal MailTo As String, ByVal MailSubject As String, ByVal MailText As String)
        Dim FileName As String = ""

        Try

            Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Načítám audio záznamy.", "Probíha export audio záznamů", "")

            Dim File As New Files.File

            ' The path returned by ExportToDisc is the success signal. A blank result is reported
            ' as a failed export instead of being mailed.
            FileName = File.ExportToDisc(Me.GetCallRecordBytes(iFileCollection(1).FileName.ToString), TargetFolder, iFileCollection(1).FileName.ToString)

            Core.NETCore.UserInterface.UI.TaskHide()

            If Trim(FileName).Length > 0 Then
                If Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, MailTo, MailSubject, MailText, FileName, False) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Email odeslán.", MsgBoxStyle.OkOnly, Nothing, "")
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Odeslání emailu se nezdařilo.", MsgBoxStyle.OkOnly, Nothing, "")
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Audio nahrávka se nepodařila exportovat.", MsgBoxStyle.OkOnly, Nothing, "")
            End If


        Catch ex As Exception

            Core.NETCore.UserInterface.UI.TaskHide()
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")

        Finally
            ' The staged file is deleted after success, a failed send or an error. File.Exists is
            ' False for the initial empty name, and delete errors are ignored.
            If System.IO.File.Exists(FileName) Then
                Try
                    System.IO.File.Delete(FileName)
                Catch
                End Try
            End If

        End Try
    End Sub

    ''' <summary>
    ''' ThreeCX counterpart of SendAudioFile for item 1. It waits for a server download when the
    ''' blob is empty, exports and mails inside the wait loop once the status is Downloaded, and
    ''' then always clears the request flag and deletes the staged file.
    ''' </summary>
    Private Sub SendAudioFile3CX(ByVal TargetFolder As String, ByVal MailTo As String, ByVal MailSubject As String, ByVal MailText As String)

        Dim FileName As String = ""

        Try

            Core.NETCore.UserInterface.UI.MultitaskShow(Nothing, False)
            Core.NETCore.UserInterface.UI.MultitaskChange("Načítám audio záznamy.", "Probíha export audio záznamů", "")

            Dim File As New Files.File
            Dim NoconnectionToServer As Boolean = False
            Dim ServercommunicationTimeout As Integer = 0


            'Přidáme do managera úloh
            Core.NETCore.UserInterface.UI.Multitask.Add(iFileCollection(1).FileName, "Probíha přenos audio záznamu ", iFileCollection(1).FileName)

            'nastavíme průběh

            Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(1).FileName) = 0


            'Pokud je už záznam stažen, je jeho délka větší než 0
            If Get3CXCallRecordLenght(iFileCollection(1).IDZaznamu) = 0 Then
                ' If the request flag cannot be set, nothing is exported or mailed and no message
                ' is shown.
                If Core.PBX.UI.SetRequestDownloadCallRecordStatus(iFileCollection(1).IDZaznamu, ThreeCXServerCommunicationStatus.DownloadInProgress) Then
                    Dim ServerStatus As ThreeCXServerCommunicationStatus = ThreeCXServerCommunicationStatus.DownloadInProgress
                    While (ServerStatus = ThreeCXServerCommunicationStatus.DownloadInProgress)

                        'Jakmile se podaří nastavit status záznamu na požadavek stahování z telef. serveru, začíná čekadlo
                        Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(1).FileName) = ServercommunicationTimeout

                        ' Uses the same 20-check budget as the export loop. Exit While leaves only
                        ' this loop, and the flag set here triggers the connection message after
                        ' it.
                        If ServercommunicationTimeout = 20 Then
                            ServercommunicationTimeout = 0
                            NoconnectionToServer = True
                            Exit While
                        End If

                        ServerStatus = Get3CXCallRecordStatus(iFileCollection(1).IDZaznamu)

                        If ServerStatus = ThreeCXServerCommunicationStatus.Downloaded Then

                            'Export souboru
                            FileName = File.ExportToDisc(Me.GetCallRecordBytes3CX(iFileCollection(1).IDZaznamu), TargetFolder, Path.GetFileName(iFileCollection(1).FileName.ToString))

                            'Nastavíme proces na 100% - hotovo
                            Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(1).FileName) = 100

                            ' The window is hidden here, before mailing, and again in the Finally.
                            Core.NETCore.UserInterface.UI.MultitaskHide()

                            If Trim(FileName).Length > 0 Then
                                If Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, MailTo, MailSubject, MailText, FileName, False) Then
                                    Ixleza.Controls.UI.MsgboxTranslated("Email odeslán.", MsgBoxStyle.OkOnly, Nothing, "")
                                Else
                                    Ixleza.Controls.UI.MsgboxTranslated("Odeslání emailu se nezdařilo.", MsgBoxStyle.OkOnly, Nothing, "")
                                End If
                            Else
                                Ixleza.Controls.UI.MsgboxTranslated("Audio nahrávka se nepodařila exportovat.", MsgBoxStyle.OkOnly, Nothing, "")
                            End If

                        End If

                        ' After a send, the loop still sleeps once before the next status check
                        ' ends it.
                        Threading.Thread.Sleep(1000)

                        ServercommunicationTimeout += 1

                    End While

                End If
            Else
                'Pokud již ve storu existuje záznam s daleností větší než 0, tak ho rovnou exportujeme
                Core.NETCore.UserInterface.UI.Multitask.TaskProgressValue(iFileCollection(1).FileName) = 100


                ' The record already has data, so it is exported and mailed at once with no
                ' request flag or wait.
                FileName = File.ExportToDisc(Me.GetCallRecordBytes3CX(iFileCollection(1).IDZaznamu), TargetFolder, Path.GetFileName(iFileCollection(1).FileName.ToString))

                Core.NETCore.UserInterface.UI.MultitaskHide()

                If Trim(FileName).Length > 0 Then
                    If Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, MailTo, MailSubject, MailText, FileName, False) Then
                        Ixleza.Controls.UI.MsgboxTranslated("Email odeslán.", MsgBoxStyle.OkOnly, Nothing, "")
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Odeslání emailu se nezdařilo.", MsgBoxStyle.OkOnly, Nothing, "")
                    End If
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Audio nahrávka se nepodařila exportovat.", MsgBoxStyle.OkOnly, Nothing, "")
                End If

            End If

            ServercommunicationTimeout = 0

            ' Shown only when the wait ran out. A successful send has already shown its own result
            ' inside the loop.
            If NoconnectionToServer Then
                Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se navázat komunikaci s telefonním serverem !" & vbNewLine & "Kontaktujte dodavatele systému.", MsgBoxStyle.Critical, Nothing, "")
            End If

        Catch ex As Exception
            Core.NETCore.UserInterface.UI.MultitaskHide()
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        Finally
            Core.NETCore.UserInterface.UI.MultitaskHide()
            ' Clears the request flag for item 1 on every path, including when the blob already
            ' had data and no request was made.
            Core.PBX.UI.SetRequestDownloadCallRecordStatus(iFileCollection(1).IDZaznamu, -1)
            If System.IO.File.Exists(FileName) Then
                Try
                    System.IO.File.Delete(FileName)
                Catch
                End Try
            End If
        End Try


    End Sub
End Class
