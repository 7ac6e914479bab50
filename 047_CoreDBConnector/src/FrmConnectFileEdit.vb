' Edits a connection script kept as an encrypted XML file whose single LoginScript element stores,
' as attributes, the script name, the data-server connection, the files-server connection, a
' same-source flag and pooling settings. Nacist decrypts an existing file and fills the controls,
' and Ulozit rebuilds the whole document from the controls and hands it to the encryption routine
' for writing. Saving happens only in the FormClosing handler, and only when DialogResult is OK
' and ValidateForm passes, so the OK button merely sets DialogResult and closes. SetTlacitka keeps
' the enabled state of the files-server fields and the pooling group in step with the two
' checkboxes.
Imports System.Xml
Imports Ixleza.Controls
Public Class FrmConnectFileEdit
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Sets the caption to the text TSaver returns for this form's name and the "FormName" key,
    ''' passing the Czech caption as the fallback text; layout is suspended while the caption
    ''' changes.
    ''' </summary>
    Private Sub Translate()
        Me.SuspendLayout()
        Me.Text = TSaver.TranslateObject(Me.Name.ToString, "FormName", "Skript pro připojení k serveru")

        Me.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Inicializace formularu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal File As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Nacist must run after InitializeComponent, because it writes straight into the controls
        ' that call creates.
        Nacist(File)
    End Sub
    ''' <summary>
    ''' Leaves every control at its designer value, so saving from this instance writes whatever the
    ''' user enters.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub SetTlacitka()
        ' With one shared source, Ulozit copies the data-server values into the Files_* attributes
        ' and ignores these five boxes, so they are disabled to show that their contents will not
        ' be saved.
        If chkSameDataSource.Checked Then
            txtSvrFiles.Enabled = False
            txtLoginFiles.Enabled = False
            txtPwdFiles.Enabled = False
            TxtTimeoutFiles.Enabled = False
            txtDatabaseFiles.Enabled = False
        Else
            txtSvrFiles.Enabled = True
            txtLoginFiles.Enabled = True
            txtDatabaseFiles.Enabled = True
            txtPwdFiles.Enabled = True
            TxtTimeoutFiles.Enabled = True
        End If
        ' The pool size controls sit in GroupPooling, so they can be edited only while pooling is
        ' on; their values are still saved either way.
        If chkPooling.Checked Then
            GroupPooling.Enabled = True
        Else
            GroupPooling.Enabled = False
        End If
    End Sub


    Private Function ValidateForm() As Boolean
        'Test na validitu formulare
        If Trim(TxtNazev.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán název skriptu.", MsgBoxStyle.Information, Nothing, "")
            TxtNazev.Focus()
            Return False
        End If
        ' Rejects any character that cannot appear in a file name, for example "A/B"; the message
        ' is shown, focus returns to the name box and closing is cancelled by the caller.
        If Trim(TxtNazev.Text).IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) >= 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Název skriptu obsahuje nepovolené znaky.", MsgBoxStyle.Information, Nothing, "")
            TxtNazev.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub FrmSkript_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Pokud uzivatel chtel ulozit overime jestli je spravne vyplneny
        'formular
        Select Case Me.DialogResult
            ' Any close whose DialogResult is not OK skips both validation and saving.
            Case Windows.Forms.DialogResult.OK
                ' Cancelling the close keeps the form and its entered values open so the user can
                ' correct the name and press OK again.
                If ValidateForm() Then
                    Ulozit()
                Else
                    'Zastavi uzavirani formulare
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' DialogResult must be set before Close, because FormClosing reads it to decide whether to
        ' validate and save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmConnectFileEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub chkSameDataSource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSameDataSource.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Nacte data z xml souboru do formulare
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Nacist(ByVal file As String)
        Dim xdoc As New XmlDocument

        ' The file content is decrypted into an XML string first; every attribute is then read
        ' from the LoginScript element under the root.
        xdoc.LoadXml(CryptoGraphy.DecryptXMLSetting(file))
        TxtNazev.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("ScriptName").Value

        txtSvrDB.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Data_Server").Value
        txtDatabase.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Data_Database").Value
        txtLoginDB.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Data_Login").Value
        txtPwdDB.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Data_Password").Value
        TxtTimeoutDB.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Data_TimeOut").Value

        txtSvrFiles.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Files_Server").Value
        txtDatabaseFiles.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Files_Database").Value
        txtLoginFiles.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Files_Login").Value
        txtPwdFiles.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Files_Password").Value
        TxtTimeoutFiles.Text = xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("Files_TimeOut").Value
        ' Val turns the stored text into a number, so only a value equal to 1 checks the box; "0"
        ' or non-numeric text, which Val reads as 0, leaves it unchecked.
        chkSameDataSource.Checked = IIf(Val(xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("UseSameDatasource").Value & "") = 1, True, False)
        ' The pooling attributes may be absent; a missing attribute makes Attributes(...) return
        ' Nothing and .Value throw, and the catch then turns pooling on by default.
        Try
            chkPooling.Checked = IIf(Val(xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("ConnectionPooling").Value & "") = 1, True, False)
        Catch
            chkPooling.Checked = True
        End Try
        Try
            ' Besides a missing attribute, the catch also covers a value outside the control's
            ' Minimum and Maximum, which NumericUpDown rejects with an exception; either way the
            ' minimum falls back to 10.
            nmMinPoolSize.Value = Val(xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("PoolMinSize").Value & "")
        Catch
            nmMinPoolSize.Value = 10
        End Try
        Try
            ' Same fallback pattern as the minimum, with 200 as the default maximum.
            nmMaxPoolSize.Value = Val(xdoc.SelectSingleNode("Ixleza7").SelectSingleNode("LoginScript").Attributes("PoolMaxSize").Value & "")
        Catch
            nmMaxPoolSize.Value = 200
        End Try
    End Sub
    ''' <summary>
    ''' Ulozi data z formulare do xml souboru
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Ulozit()
        Dim newAtr As XmlAttribute
        Dim root As XmlElement

        ' The folder comes from the stored SCRIPT_PATH setting, defaulting to the application
        ' directory; a name " Prod " therefore saves as that folder plus \Prod.ns.
        Dim fi As String = GetSetting(My.Application.Info.ProductName.ToString, "START_RUN_SCRIPT", "SCRIPT_PATH", My.Application.Info.DirectoryPath) & "\" & Trim(TxtNazev.Text) & ".ns"

        Dim Dokument As XmlDocument = New XmlDocument
        Dim node As XmlNode
        Dim decl As XmlDeclaration
        ' The declaration carries version 1.0 only, with no encoding or standalone value.
        decl = Dokument.CreateXmlDeclaration("1.0", Nothing, Nothing)
        Dokument.AppendChild(decl)
        ' A new document is built every time, so the saved file holds only the attributes written
        ' below.
        root = Dokument.CreateElement("Ixleza7")
        Dokument.AppendChild(root)


        node = Dokument.CreateElement("LoginScript")
        root.AppendChild(node)

        newAtr = Dokument.CreateAttribute("ScriptName")
        newAtr.Value = Trim(TxtNazev.Text & "")
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("Data_Server")
        newAtr.Value = Trim(txtSvrDB.Text & "")
        node.Attributes.Append(newAtr)
        newAtr = Dokument.CreateAttribute("Data_Database")
        newAtr.Value = Trim(txtDatabase.Text)
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("Data_Login")
        newAtr.Value = Trim(txtLoginDB.Text & "")
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("Data_Password")
        newAtr.Value = Trim(txtPwdDB.Text & "")
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("Data_TimeOut")
        ' The numeric timeout is passed through Val and stored as number text, which Nacist reads
        ' back into the timeout box.
        newAtr.Value = Val(TxtTimeoutDB.Value & "")
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("UseSameDatasource")
        ' Stored as "1" or "0", matching the Val(...) = 1 test Nacist uses when reading.
        newAtr.Value = IIf(chkSameDataSource.Checked, 1, 0)
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("ConnectionPooling")
        newAtr.Value = IIf(chkPooling.Checked, 1, 0)
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("PoolMinSize")
        newAtr.Value = nmMinPoolSize.Value
        node.Attributes.Append(newAtr)

        newAtr = Dokument.CreateAttribute("PoolMaxSize")
        newAtr.Value = nmMaxPoolSize.Value
        node.Attributes.Append(newAtr)


        ' Files_* attributes are always written, so the file always carries a complete files
        ' connection; with the shared source, for example, Data_Server "S1" is also written as
        ' Files_Server "S1".
        Select Case chkSameDataSource.Checked
            Case False


                newAtr = Dokument.CreateAttribute("Files_Server")
                newAtr.Value = Trim(txtSvrFiles.Text & "")
                node.Attributes.Append(newAtr)
                newAtr = Dokument.CreateAttribute("Files_Database")
                newAtr.Value = Trim(txtDatabaseFiles.Text)
                node.Attributes.Append(newAtr)

                newAtr = Dokument.CreateAttribute("Files_Login")
                newAtr.Value = Trim(txtLoginFiles.Text & "")
                node.Attributes.Append(newAtr)

                newAtr = Dokument.CreateAttribute("Files_Password")
                newAtr.Value = Trim(txtPwdFiles.Text & "")
                node.Attributes.Append(newAtr)

                newAtr = Dokument.CreateAttribute("Files_TimeOut")
                newAtr.Value = Val(TxtTimeoutFiles.Value & "")
                node.Attributes.Append(newAtr)

            Case True


                newAtr = Dokument.CreateAttribute("Files_Server")
                newAtr.Value = Trim(txtSvrDB.Text & "")
                node.Attributes.Append(newAtr)
                newAtr = Dokument.CreateAttribute("Files_Database")
                newAtr.Value = Trim(txtDatabase.Text)
                node.Attributes.Append(newAtr)

                newAtr = Dokument.CreateAttribute("Files_Login")
                newAtr.Value = Trim(txtLoginDB.Text & "")
                node.Attributes.Append(newAtr)

                newAtr = Dokument.CreateAttribute("Files_Password")
                newAtr.Value = Trim(txtPwdDB.Text & "")
                node.Attributes.Append(newAtr)

                newAtr = Dokument.CreateAttribute("Files_TimeOut")
                newAtr.Value = Val(TxtTimeoutDB.Value & "")
                node.Attributes.Append(newAtr)
        End Select

        ' The serialized XML, declaration included, is passed with the target path to the
        ' encryption routine, the counterpart of the DecryptXMLSetting call in Nacist.
        CryptoGraphy.EncryptXMLSetting(Dokument.InnerXml, fi)
    End Sub

    ''' <summary>
    ''' Re-evaluates both enabled states, although only the pooling group depends on this box.
    ''' </summary>
    Private Sub chkPooling_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPooling.CheckedChanged
        SetTlacitka()
    End Sub
End Class
