' Shows a connection dialog that lists connection script files from a configurable folder, lets
' the user pick one with a language and an auto-connect option, and tests the chosen connection
' before the dialog may close with OK. The constructor fills the combos through Nacist, and Load
' may close the dialog at once when auto-connect is stored. Closing with OK runs TestScript, which
' opens the shared Connections.ADODB and Connections.ADODBFiles objects and records the active
' connect file. Only after that succeeds does Ulozit save the choices under the START_RUN_SCRIPT
' registry section.
Imports Ixleza.Controls
Friend Class frmConnect
    ''' <summary>
    ''' Starts at -1 but is set from the constructor argument before any combo is filled, and is
    ''' later updated by the language combo.
    ''' </summary>
    Dim iLangID As Ixleza.Controls.TSaver.Languages = -1
    ReadOnly Property LangID() As Ixleza.Controls.TSaver.Languages
        Get
            Return iLangID
        End Get
    End Property

    Sub New(ByVal LangID As Ixleza.Controls.TSaver.Languages)
        ' Tento volání je vyžadováno Návrhářem.
        InitializeComponent()
        Me.Hide()
        UP1.Visible = False
        Me.Text = TSaver.TranslateObject(Me.Name.ToString, "FormName", "Připojení k serveru")

        ' This must come before Nacist, because FillLanguageCombo preselects the combo item whose
        ' value equals iLangID.
        iLangID = LangID
        Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds both combos and restores saved choices. It runs from the constructor and again
    ''' after the script folder or the script files are changed, so it clears the items first to
    ''' avoid duplicates.
    ''' </summary>
    Private Sub Nacist()
        Try

            FillLanguageCombo()
            CboPripojeni.Items.Clear()
            ' The "_" entry is a placeholder with a translated prompt. Real entries use the full
            ' file path as their data value and the file name as their text.
            CboPripojeni.Items.Add("_", TSaver.TranslateObject(Me.Name.ToString, "NotSelectedScript", "VyberteScript"))
            ' Without a saved SCRIPT_PATH, the program's own directory is searched. The trailing
            ' backslash lets file names be appended directly.
            Dim cFile As String = GetSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "SCRIPT_PATH", My.Application.Info.DirectoryPath) & "\"
            ' Dir with a pattern returns the first *.ns match. Each later Dir() call returns the
            ' next match, and an empty string ends the loop.
            Dim cFileSearch As String = Dir(cFile & "*.ns")
            While cFileSearch <> ""
                If (GetAttr(cFile & cFileSearch) And vbNormal) = 0 Then
                    CboPripojeni.Items.Add(cFile & cFileSearch, cFileSearch)
                End If
                cFileSearch = Dir()
            End While
            ' The default "0" gives False. Ulozit stores CStr of a Boolean ("True"/"False"), which
            ' CBool reads back.
            ChkAutoConnect.Checked = CBool(GetSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "DEFAULT_AUTO", CStr(0)))
            ' Restores the last saved connection choice by its text, or leaves the combo empty
            ' when nothing was saved.
            CboPripojeni.Text = GetSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "DEFAULT", "")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Adds Czech, Polish and English items with translated names and flag images, then selects the
    ''' one matching iLangID. If none matches, nothing is selected.
    ''' </summary>
    Private Sub FillLanguageCombo()
        cboJazyk.Items.Clear()
        Dim loop2 As Integer
        Dim vli1 As Infragistics.Win.ValueListItem
        vli1 = New Infragistics.Win.ValueListItem
        vli1.DataValue = TSaver.Languages.cs
        vli1.DisplayText = TSaver.TranslateObject(Me.Name.ToString, "LangName_" & TSaver.Languages.cs.ToString, "Čeština")
        vli1.Appearance.Image = My.Resources.cz
        cboJazyk.Items.Add(vli1)
        Dim vli As Infragistics.Win.ValueListItem
        Dim vli2 As Infragistics.Win.ValueListItem
        vli2 = New Infragistics.Win.ValueListItem
        vli2.DataValue = TSaver.Languages.pl
        vli2.DisplayText = TSaver.TranslateObject(Me.Name.ToString, "LangName_" & TSaver.Languages.pl.ToString, "Polština")
        vli2.Appearance.Image = My.Resources.pl
        cboJazyk.Items.Add(vli2)
        vli = New Infragistics.Win.ValueListItem
        vli.DataValue = TSaver.Languages.en
        vli.DisplayText = TSaver.TranslateObject(Me.Name.ToString, "LangName_" & TSaver.Languages.en.ToString, "Angličtina")
        vli.Appearance.Image = My.Resources.gb
        cboJazyk.Items.Add(vli)
        loop2 = 0
        For loop2 = 0 To cboJazyk.Items.Count - 1
            If cboJazyk.Items(loop2).DataValue = iLangID Then
                cboJazyk.SelectedIndex = loop2
                Exit For
            End If
        Next
    End Sub

    Private Function Get_ConnectionString(ByVal cDbServer As String, ByVal Database As String) As String
        Get_ConnectionString = "Provider=SQLOLEDB.1;Persist Security Info=False;User ID=Administrator;Initial Catalog=" & Database & ";Data Source=" & cDbServer & ";Pooling=true;Application name=Ixleza.Client.DBConnector." & My.Application.Info.Version.ToString
    End Function

    ''' <summary>
    ''' Requires a selected language item. It persists the connection text, auto-connect flag and
    ''' language as an integer under the same registry section that Nacist reads.
    ''' </summary>
    Private Sub Ulozit()
        iLangID = cboJazyk.SelectedItem.DataValue
        SaveSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "DEFAULT", CboPripojeni.Text)
        SaveSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "DEFAULT_AUTO", CStr(ChkAutoConnect.Checked))
        SaveSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "LANGUAGE", CStr(CInt(iLangID)))
    End Sub

    ''' <summary>
    ''' Runs four progress steps: load the connect file, probe the main database with a 3-second
    ''' timeout, open the shared ADODB connections, then open and close SqlClient connections to
    ''' both databases. Any exception lands in the Catch and returns False.
    ''' </summary>
    Public Function TestScript() As Boolean
        Dim ConADO As New SqlClient.SqlConnection
        Dim ConADOFiles As New SqlClient.SqlConnection
        ' These flags record that the shared connection objects were created, so the Catch only
        ' reads State on objects that exist.
        Dim bADODB As Boolean = False
        Dim bADODBFiles As Boolean = False
        UP1.Visible = True
        UP1.Maximum = 4
        UP1.Value = 0
        Me.Refresh()
        Try
            Dim cIniFile As DBConnector.ConnectFile
            Dim cConStrADODB As String
            Dim cADODBServer As New ADODB.Connection

            cIniFile = New DBConnector.ConnectFile

            'nacteni parametru
            LblInfo.Text = "1. " & TSaver.TranslateObject(Me.Name.ToString, "Progress1", "Příprava připojení")
            UP1.Value = 1
            Me.Refresh()
            ' The selected item's data value is the full script path added in Nacist.
            cIniFile = DBConnector.GetConnectFile(CStr(CboPripojeni.SelectedItem.DataValue))
            'Kontrola, zda lze navazat spojeni s databazovym serverem
            LblInfo.Text = "2. " & TSaver.TranslateObject(Me.Name.ToString, "Progress2", "Příprava připojení (ADODB)")
            UP1.Value = 2
            Me.Refresh()
            cConStrADODB = Get_ConnectionString(cIniFile.DBServerName, cIniFile.DBDatabaseName)
            cADODBServer.ConnectionTimeout = 3
            LblInfo.Text = "3. " & TSaver.TranslateObject(Me.Name.ToString, "Progress3", "Příprava připojení (ADO.NET)")
            UP1.Value = 3
            Me.Refresh()
            ' The probe uses a throwaway connection, so a short-timeout failure leaves Connections
            ' untouched.
            cADODBServer.Open(cConStrADODB, cIniFile.DBUserName, cIniFile.DBUserPwd)
            TestScript = True
            cADODBServer.Close()
            LblInfo.Text = "4. " & TSaver.TranslateObject(Me.Name.ToString, "Progress4", "Příprava připojení..OK")
            UP1.Value = 4
            Me.Refresh()
            cADODBServer = Nothing
            Connections.ADODB = New ADODB.Connection
            bADODB = True
            Connections.ADODB.ConnectionTimeout = 5000000
            Connections.ADODB.Open(Get_ConnectionString(cIniFile.DBServerName, cIniFile.DBDatabaseName), cIniFile.DBUserName, cIniFile.DBUserPwd)

            Connections.ADODBFiles = New ADODB.Connection
            bADODBFiles = True
            Connections.ADODBFiles.ConnectionTimeout = 5000000
            Connections.ADODBFiles.Open(Get_ConnectionString(cIniFile.DBFilesServerName, cIniFile.DBFilesDatabaseName), cIniFile.DBFilesUserName, cIniFile.DBFilesUserPwd)

            ' With Pooling on and sizes 1 and 10, the suffix becomes ";Pooling=true;Min Pool
            ' Size=1;Max Pool Size=10;"; otherwise it is ";Pooling=false".
            ConADO.ConnectionString = "server=" & cIniFile.DBServerName & ";" & _
                                            "Database=" & cIniFile.DBDatabaseName & ";" & _
                                            "User ID=" & cIniFile.DBUserName & ";" & _
                                            "password=" & cIniFile.DBUserPwd & _
                                            IIf(cIniFile.Pooling, ";Pooling=true;Min Pool Size=" & cIniFile.PoolMinSize & ";Max Pool Size=" & cIniFile.PoolMaxSize & ";", ";Pooling=false")
            ConADOFiles.ConnectionString = "server=" & cIniFile.DBFilesServerName & ";" & _
                                            "Database=" & cIniFile.DBFilesDatabaseName & ";" & _
                                            "User ID=" & cIniFile.DBFilesUserName & ";" & _
                                            "password=" & cIniFile.DBFilesUserPwd & _
                                            IIf(cIniFile.Pooling, ";Pooling=true;Min Pool Size=" & cIniFile.PoolMinSize & ";Max Pool Size=" & cIniFile.PoolMaxSize & ";", ";Pooling=false")
            ConADO.Open()
            ConADOFiles.Open()
            ' The connect file becomes active only after every connection has opened.
            Connections.ActiveConnectFile = cIniFile
            UP1.Visible = False
            Return True
        Catch
            ' Closes shared connections left open by a failure part-way through, for example when
            ' ADODB opened but ADODBFiles did not.
            If bADODB AndAlso Connections.ADODB.State = Global.ADODB.ObjectStateEnum.adStateOpen Then
                Connections.ADODB.Close()
            End If
            If bADODBFiles AndAlso Connections.ADODBFiles.State = Global.ADODB.ObjectStateEnum.adStateOpen Then
                Connections.ADODBFiles.Close()
            End If
            LblInfo.Text = "4. " & TSaver.TranslateObject(Me.Name.ToString, "ProgressErr", "Nelze otevřít databázi...CHYBA")
            UP1.Value = 4
            Me.Refresh()
            UP1.Visible = False
            Return False
        Finally
            If ConADO IsNot Nothing Then
                ConADO.Close()
                ConADO.Dispose()
            End If
            If ConADOFiles IsNot Nothing Then
                ConADOFiles.Close()
                ConADOFiles.Dispose()
            End If
        End Try
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only OK closes are tested. On failure, cancelling the close and resetting DialogResult to
    ''' None keeps the dialog open for another try.
    ''' </summary>
    Private Sub frmConnect_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If Me.TestScript = True Then
                Ulozit()
            Else
                e.Cancel = True
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            End If
        End If
    End Sub

    Private Sub frmConnect_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+S without Alt lets the user pick the folder that holds the scripts. After it is
        ' saved, the list is rebuilt from that folder.
        If e.Control And e.KeyCode = Keys.S And Not e.Alt Then
            Dim sfb As New FolderBrowserDialog
            sfb.RootFolder = Environment.SpecialFolder.MyComputer
            sfb.SelectedPath = GetSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "SCRIPT_PATH", My.Application.Info.DirectoryPath)
            sfb.ShowNewFolderButton = True
            sfb.Description = "Výchozí adresář připojovacích scriptů"
            If sfb.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                SaveSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "SCRIPT_PATH", sfb.SelectedPath)
                Nacist()
            End If
        End If
    End Sub

    Private Sub frmConnect_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    Private Sub frmConnect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        ' Showing the form first keeps the progress visible during auto-connect. The Close below
        ' goes through FormClosing, so a failed test leaves the dialog open.
        Me.Show()
        Me.Refresh()
        If ChkAutoConnect.Checked = True Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The "Edit" button opens the script editor modally, then reloads the list so it matches the
    ''' folder's contents.
    ''' </summary>
    Private Sub CboPripojeni_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboPripojeni.EditorButtonClick
        If e.Button.Key = "Edit" Then
            Dim frm As New FrmConnectFiles
            frm.ShowDialog()
            frm.Dispose()
            Nacist()
        End If
    End Sub

    Private Sub cboJazyk_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJazyk.ValueChanged
        ' The handler can fire with no selection, for example right after the items are cleared.
        ' The new language applies globally at once and is exposed to the caller through LangID.
        If cboJazyk.SelectedItem Is Nothing Then Exit Sub
        TSaver.ActiveLanguage = cboJazyk.SelectedItem.DataValue
        iLangID = cboJazyk.SelectedItem.DataValue
    End Sub
End Class
