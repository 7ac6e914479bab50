' Edits one SHOP_CustomLinks record in a dialog. The constructors load the row chosen by iID into
' the controls, and OK writes them back. Saving always issues an UPDATE; when iID is -1 a new ID
' is fetched first and kept in iID. The OK handler closes only if bUlozeno shows the save
' succeeded.
Imports Core.NETCore.Database
Imports System.Data.SqlClient
Public Class frmCustomLinksEdit
    ''' <summary>
    ''' -1 marks a link with no ID yet; Ulozit replaces it on the first save.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Set only after ExecuteNonQuery returns without an exception and never reset.
    ''' </summary>
    Private bUlozeno As Boolean = False

    Private Sub Nacist()
        Dim cmd As New SqlCommand
        Dim dr As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            cmd.CommandText = "SELECT * FROM SHOP_CustomLinks WHERE ID=" & iID

            dr = cmd.ExecuteReader
            If dr.Read Then
                ' Appending "" turns DBNull into an empty string, so missing columns load as blank
                ' text.
                txtNazev.Text = Trim(dr!Name & "")
                txtPopis.Text = Trim(dr!Desc & "")
                txtOdkaz.Text = Trim(dr!Link & "")
                ' A DBNull flag becomes "" and leaves the box unchecked; IsCatalog goes through
                ' Val, so only a numeric 1 checks it.
                chbNoveOkno.Checked = (dr!NewWindow & "" = "True")
                chbPouzeRegistrovani.Checked = (dr!RegisteredOnly & "" = "True")
                chkIsCatalog.Checked = (Val(dr!IsCatalog & "") = 1)
            End If
            dr.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(dr, cmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmd As New SqlCommand

        cmd.Connection = Core.NETCore.Database.Connection
        Try
            Dim newid As Integer = -1

            If iID = -1 Then
                newid = Core.NETCore.Database.NewID("SHOP_CustomLinks")
                ' The dialog stays open when saving fails, so a retry updates this same row.
                iID = newid
            End If

            ' Check boxes are written as literal 1 or 0, while the trimmed text fields go through
            ' parameters.
            cmd.CommandText = "UPDATE		 SHOP_CustomLinks SET				Name=@Name,                    [Desc] = @Desc,                    Link = @Link,                    NewWindow = " & If(chbNoveOkno.Checked, 1, 0) & ",                    RegisteredOnly = " & If(chbPouzeRegistrovani.Checked, 1, 0) & ",                    IsCatalog = " & If(chkIsCatalog.Checked, 1, 0) & " WHERE		ID=" & If(iID = -1, newid, iID)
            cmd.Parameters.AddWithValue("@Name", Trim(txtNazev.Text))
            cmd.Parameters.AddWithValue("@Desc", Trim(txtPopis.Text))
            cmd.Parameters.AddWithValue("@Link", Trim(txtOdkaz.Text))

            cmd.ExecuteNonQuery()
            bUlozeno = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
    Public Sub New()
        InitializeComponent()
        ' With iID still -1 the controls keep their designer defaults unless a row with ID -1
        ' exists.
        Nacist()
    End Sub
    Public Sub New(ByVal ID As Integer)
        InitializeComponent()
        iID = ID

        Dim sCaption As String = "Editace odkazu"

        Me.Text = sCaption
        Me.ICaptionEditForm1.Text = sCaption
        Nacist()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        ' Ulozit handles its own errors; the dialog stays open when saving failed.
        If Not bUlozeno Then Return
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
