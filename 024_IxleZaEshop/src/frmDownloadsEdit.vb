' A dialog for editing one row of SHOP_DOWNLOADS, identified by iID. Nacist first fills the group
' combo with the distinct existing groups, then loads the row's title, group, description, file
' name and optional validity dates into the controls. Ulozit writes them back with a parameterized
' UPDATE, and OK closes the dialog only when iSaved shows that the write succeeded. In create mode
' the constructor reserves a new ID up front, and Storno deletes that record again. Import and
' export of the attached file go through EshopInterface, keyed by iID.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Eshop
Imports System.Reflection
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Imports Ixleza

Public Class frmDownloadsEdit
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays -1 until a constructor assigns it, and every query, delete, import and export uses it
    ''' as the key.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' An empty value means no file, which disables export in RefreshState. The value is written
    ''' back unchanged in Ulozit unless an import replaced it.
    ''' </summary>
    Private iFileName As String = ""
    ''' <summary>
    ''' Because Ulozit passes exceptions to ErrorHandler instead of rethrowing, this flag is the
    ''' only signal that the UPDATE completed.
    ''' </summary>
    Private iSaved As Boolean = False

#Region "Private Methods"
    ''' <summary>
    ''' Both queries share one command and connection, so the first reader is closed before the
    ''' second ExecuteReader is issued.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Database.Connection

        Try
            ' Načtení dostupných skupin
            cmd.CommandText = "SELECT FileGroup FROM SHOP_DOWNLOADS "
            dr = cmd.ExecuteReader

            While dr.Read
                ' Concatenating "" turns a DBNull group into an empty string before Trim, so a
                ' NULL group becomes an "" item.
                Dim itemStr As String = Trim(dr("FileGroup") & "")
                ' Duplicate check, so three rows with the same group add a single combo item.
                If Not cmbGroup.IsItemInList(itemStr) Then
                    cmbGroup.Items.Add(itemStr)
                End If
            End While
            dr.Close()

            cmbGroup.SortStyle = Infragistics.Win.ValueListSortStyle.AscendingByValue

            cmd.CommandText = "SELECT FileTitle, FileGroup, FileDescription, FileName, ValidFrom, ValidTo FROM SHOP_DOWNLOADS WHERE ID=" & iID
            dr = cmd.ExecuteReader

            ' When no row matches iID, the controls keep their designer defaults.
            If dr.Read Then
                txtNazev.Text = Trim(dr("FileTitle") & "")
                cmbGroup.Text = Trim(dr("FileGroup") & "")
                txtPopis.Text = Trim(dr("FileDescription") & "")
                iFileName = Trim(dr("FileName") & "")

                ' A NULL or blank ValidFrom leaves the checkbox off and the picker disabled.
                ' Otherwise the stored date is shown and the picker enabled through
                ' chbDatumOd_CheckedChanged.
                If Trim(dr("ValidFrom") & "") = "" Then
                    chbDatumOd.Checked = False
                    datumOd.Enabled = False
                Else
                    chbDatumOd.Checked = True
                    datumOd.Value = dr("ValidFrom")
                End If

                If Trim(dr("ValidTo") & "") = "" Then
                    chbDatumDo.Checked = False
                    datumDo.Enabled = False
                Else
                    chbDatumDo.Checked = True
                    datumDo.Value = dr("ValidTo")
                End If
            End If

            ' Called after iFileName is loaded so the label and export button reflect the stored
            ' file.
            Me.RefreshState()

            dr.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and failure alike, releasing the reader and command.
            Database.Close(dr, cmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "UPDATE" & _
                              "		SHOP_DOWNLOADS " & _
                              "SET" & _
                              "		FileTitle = @fileTitle, " & _
                              "           FileGroup = @fileGroup, " & _
                              "           FileDescription = @fileDesc, " & _
                              "           FileName = @fileName, " & _
                              "           ValidFrom = @datumOd, " & _
                              "           ValidTo = @datumDo " & _
                              "WHERE" & _
                              "		ID=@id"

            cmd.Parameters.Add("@id", SqlDbType.Int)
            cmd.Parameters.Add("@fileTitle", SqlDbType.NVarChar)
            cmd.Parameters.Add("@fileGroup", SqlDbType.NVarChar)
            cmd.Parameters.Add("@fileDesc", SqlDbType.NVarChar)
            cmd.Parameters.Add("@fileName", SqlDbType.NVarChar)
            cmd.Parameters.Add("@datumOd", SqlDbType.DateTime)
            cmd.Parameters.Add("@datumDo", SqlDbType.DateTime)

            cmd.Parameters("@id").Value = iID
            cmd.Parameters("@fileTitle").Value = Trim(Me.txtNazev.Text)
            cmd.Parameters("@fileGroup").Value = Trim(Me.cmbGroup.Text)
            cmd.Parameters("@fileDesc").Value = Trim(Me.txtPopis.Text)
            cmd.Parameters("@fileName").Value = Me.iFileName
            ' An unchecked box sends DBNull, so the column becomes NULL, which Nacist later reads
            ' back as an unchecked box.
            cmd.Parameters("@datumOd").Value = IIf(Me.chbDatumOd.Checked, Me.datumOd.Value, System.DBNull.Value)
            cmd.Parameters("@datumDo").Value = IIf(Me.chbDatumDo.Checked, Me.datumDo.Value, System.DBNull.Value)

            cmd.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery raised no exception.
            Me.iSaved = True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub
#End Region

    'Konstruktory
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' A new ID is reserved before Nacist runs, so import and export already have a key before
        ' the first save.
        Me.iID = Database.NewID("SHOP_DOWNLOADS")
        ' Create mode is what lets Storno delete the reserved record.
        Me.iOpenMode = OpenMode.Create
        Nacist()
    End Sub

    Public Sub New(ByVal ID As Integer)
        MyBase.New()
        Me.InitializeComponent()
        Me.iID = ID
        Me.iOpenMode = OpenMode.Edit

        ' Only edit mode replaces the caption; create mode keeps the designer title.
        Dim title As String = "Editace souboru ke stažení"
        Me.Text = title
        ICaptionEditForm1.Text = title

        Nacist()
    End Sub

    Private Sub RefreshState()
        If Me.iFileName = "" Then
            ILabelFileName.Text = "< Není k dispozici >"
            btnExportFile.Enabled = False
        Else
            ILabelFileName.Text = Me.iFileName
            btnExportFile.Enabled = True
        End If
    End Sub

    Dim iOpenMode As OpenMode = OpenMode.Create
    Enum OpenMode
        Create
        Edit
    End Enum

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Reset first so that an earlier success cannot close the form after a failed save.
        Me.iSaved = False
        Me.Ulozit()
        If Not Me.iSaved Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If iOpenMode = OpenMode.Create Then
            ' Removes the ID reserved in the constructor; cancelling an edit leaves the existing
            ' row untouched.
            Database.DeleteRecord("SHOP_DOWNLOADS", iID)
        End If

        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnImportFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportFile.Click

        Dim newFileName As String = EshopInterface.DownloadsImportFile(iID)

        ' An empty result means nothing was imported, so the previous file name and state are
        ' kept.
        If newFileName <> "" Then
            Me.iFileName = newFileName
            Me.RefreshState()
        End If

    End Sub

    Private Sub btnExportFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportFile.Click

        ' Same condition RefreshState uses to enable the button.
        If Me.iFileName <> "" Then
            EshopInterface.DownloadsExportFile(iID)
        End If

    End Sub

    Private Sub chbDatumDo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDatumDo.CheckedChanged
        ' Also fires when Nacist sets Checked, keeping the picker's enabled state in step with its
        ' checkbox.
        Me.datumDo.Enabled = Me.chbDatumDo.Checked
    End Sub

    Private Sub chbDatumOd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDatumOd.CheckedChanged
        Me.datumOd.Enabled = Me.chbDatumOd.Checked
    End Sub
End Class
