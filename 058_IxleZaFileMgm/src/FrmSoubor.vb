''' <summary>
''' Shows and edits one FILES record chosen by its ID in a dialog. The constructor loads the record
''' through Nacist, which fills the name, type, folder, dates, size, encryption and backup settings,
''' then passes the same ID to the Files_BackUp1 and Files_Protocol1 controls so they load their own
''' data. Only the name, the backup flag and the version count can be edited. Ulozit writes them
''' back only when the dialog closes with OK, so closing with Cancel or the window button discards
''' the changes.
''' </summary>
Public Class FrmSoubor

    ''' <summary>
    ''' Starts at -1 until the constructor sets it, and is the key for every query in this form.
    ''' </summary>
    Dim iIDFile As Integer = -1

    Sub New(ByVal IDFile As Integer)

        ' Toto volání je vyžadováno při návrhu.
        InitializeComponent()

        ' Přidejte všechny inicializující funkce po volání metody InitializeComponent().
        iIDFile = IDFile
        ' Runs after InitializeComponent because Nacist writes into controls that must already
        ' exist.
        Nacist()

    End Sub

    Private Sub Nacist()

        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        rs.Open("SELECT * from FILES where ID=" & iIDFile & " ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        With Me
            If rs.EOF = False Then

                Dim K As Core.IO.Files.FileTypeInfo.FileType
                ' Appending "" turns a DBNull field into an empty string, so the lookup and the
                ' Val calls below never get a null. Val of an empty string gives 0.
                K = Core.IO.Files.FileTypeInfo.GetFileTypeInfo(rs.Fields("F_Pripona").Value & "")
                .LblTyp.Text = K.Popis
                Me.Icon = K.Ikona_16_16

                .ImgIcon.Image = K.Ikona_32_32.ToBitmap

                ' LblTyp is filled before this line, so the TxtNazev change handler can build the
                ' window title as the name plus the type description.
                .TxtNazev.Text = Trim(rs.Fields("F_Nazev").Value & "")
                .LblAdresar.Text = Trim(rs.Fields("F_Adresar").Value & "")


                .LblInsert.Text = Core.DateTime.mdDateTime.DateTimeFromString(rs.Fields("Datum_Insert").Value & "")
                .LblRead.Text = Core.DateTime.mdDateTime.DateTimeFromString(rs.Fields("Datum_Read").Value & "")
                .LblEdit.Text = Core.DateTime.mdDateTime.DateTimeFromString(rs.Fields("Datum_Update").Value & "")

                If Val(rs.Fields("Zalohy").Value & "") = 1 Then
                    .ChkBackUp.Checked = True
                Else
                    .ChkBackUp.Checked = False
                End If

                .nm_PocetVerzi.Value = Val(rs.Fields("Zalohy_Pocet").Value & "")

                ' The first matching branch wins. For example, 512 shows "512 B" and 1010 also
                ' shows as bytes. 2048 gives 2.048, shown as "2 KB", and 1500000 shows "1.5 MB".
                If Val(rs.Fields("F_Velikost").Value & "") < 1024 Then
                    LblVelikost.Text = Format(Val(rs.Fields("F_Velikost").Value & ""), "#0") & " B"
                ElseIf Val(rs.Fields("F_Velikost").Value & "") >= 1000 And Val(rs.Fields("F_Velikost").Value & "") < 1000000 Then
                    LblVelikost.Text = Format((Val(rs.Fields("F_Velikost").Value & "") / 1000), "#0") & " KB"
                ElseIf Val(rs.Fields("F_Velikost").Value & "") >= 1000000 Then
                    LblVelikost.Text = Format((Val(rs.Fields("F_Velikost").Value & "") / 1000000), "#0.0") & " MB"
                End If


                If Val(rs.Fields("Encrypted").Value & "") = 1 Then
                    ' An unlisted algorithm ID leaves LblEncrypt with its designer text.
                    Select Case Val(rs.Fields("Encrypted_IDAlg").Value & "")
                        Case 1
                            LblEncrypt.Text = "ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.AES.ToString() & " 128 bit)"
                        Case 4
                            LblEncrypt.Text = "ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.Rijndael.ToString() & " 128 bit)"
                        Case 2
                            LblEncrypt.Text = "ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.TripleDES.ToString() & " 128 bit)"
                        Case 3
                            LblEncrypt.Text = "ANO (" & Core.IO.Files.Enums.CryptoAlgorithm.DES.ToString() & " 128 bit)"
                    End Select
                Else
                    LblEncrypt.Text = "NE"
                End If
            End If
        End With

        rs.Close()
        rs = Nothing

        ' Each child control needs the ID set before its Nacist call.
        Files_BackUp1.iIDFile = iIDFile
        Files_BackUp1.Nacist()

        Files_Protocol1.iIDFile = iIDFile
        Files_Protocol1.Nacist()

        ' Syncs the version counter's enabled state with the checkbox that was just loaded.
        SetTlacitka()


    End Sub


    ''' <summary>
    ''' Reopens the record by ID and writes back only the name, the backup flag (1 or 0) and the
    ''' version count.
    ''' </summary>
    Private Sub Ulozit()

        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        rs.Open("SELECT * from FILES where ID=" & iIDFile & " ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
            If rs.EOF = False Then
                With Me
                    rs.Fields("F_Nazev").Value = .TxtNazev.Text
                    If .ChkBackUp.Checked = True Then
                        rs.Fields("Zalohy").Value = 1
                    Else
                        rs.Fields("Zalohy").Value = 0
                    End If
                    rs.Fields("Zalohy_Pocet").Value = nm_PocetVerzi.Value
                End With
                rs.Update()
            End If
        Finally
            ' Runs if Update threw while the record was still in edit mode. It discards the
            ' pending changes before Close.
            If Not rs.EOF AndAlso rs.EditMode <> ADODB.EditModeEnum.adEditNone Then
                rs.CancelUpdate()
            End If
            rs.Close()
            rs = Nothing
        End Try

    End Sub

    Private Sub FrmSoubor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The minimize button is offered only when the form is shown modeless.
        Me.MinimizeBox = Not Me.Modal
    End Sub

    Private Sub FrmSoubor_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only an OK result is validated and saved. If validation fails, closing is cancelled and
        ' the form stays open.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TxtNazev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNazev.ValueChanged
        Try
            ' Any exception while building the title is ignored, and the old title stays.
            Me.Text = TxtNazev.Text & " (" & LblTyp.Text & ")"
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub ChkBackUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBackUp.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
        ' The version count can be edited only while backups are turned on.
        If ChkBackUp.Checked = True Then
            nm_PocetVerzi.Enabled = True
        Else
            nm_PocetVerzi.Enabled = False

        End If
    End Sub

End Class
