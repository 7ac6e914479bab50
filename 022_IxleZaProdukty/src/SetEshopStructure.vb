' Edits one row of SKLAD_Produkty_EshopStructure, chosen by the ID passed to the constructor. The
' constructor loads that row into the controls through Nacist, which also fills the ShowBB combo
' and loads the image view for the same ID. OK closes the form, and the FormClosing handler then
' validates the name and saves through Ulozit, or cancels the close if the name is blank. Cancel
' closes without saving. Callers read FolderID and FolderName afterwards.
Imports Core.NETCore
Imports Infragistics.Win.UltraWinEditors

Public Class SetEshopStructure

    Private iID As Integer = -1
    ''' <summary>
    ''' Only Ulozit sets this, so it stays empty unless the dialog closed through a save, and it
    ''' then holds the name as written, cut to 250 characters.
    ''' </summary>
    Private iFolderName As String = ""

    Public ReadOnly Property FolderID As Integer
        Get
            Return iID
        End Get
    End Property

    Public ReadOnly Property FolderName As String
        Get
            Return iFolderName
        End Get
    End Property

    Public Sub New(ByVal IDFolder As Integer)
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Zaregistrování formuláře do systémových prostředků
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' The ID must be set before Nacist runs, because its queries select by it.
        Me.iID = IDFolder
        Nacist()

    End Sub

    Private Sub Nacist()
        Dim oComm As New SqlClient.SqlCommand("SELECT Nazev,Popis,isnull(OnStockOnly,0) as OnStockOnly, isnull(SortIndex,0) as SortIndex, ISNULL(ShowBB, 1) AS ShowBB FROM SKLAD_Produkty_EshopStructure WHERE ID=" & Me.iID, Database.Connection)
        Dim oDR As SqlClient.SqlDataReader = oComm.ExecuteReader
        ' If no row has this ID, the controls keep their designer defaults and the ShowBB combo is
        ' never filled.
        If oDR.Read Then
            Me.txtFolderName.Text = Trim(oDR.Item("Nazev") & "")
            Me.txtPopis.Text = Trim(oDR.Item("Popis") & "")
            Me.chkOnlyOnStock.Checked = oDR.Item("OnStockOnly")
            Me.nmSortIndex.Value = Val(oDR.Item("SortIndex") & "")
            ' ISNULL in the query turns a NULL ShowBB into 1, so it shows as the first option.
            Me.FillShowBB(Val(oDR.Item("ShowBB") & ""))
        End If

        Database.Close(oDR, oComm)

        Me.ImageViewEshopCategory1.Nacist(Me.iID)
    End Sub

    Private Sub Ulozit()
        Me.iFolderName = Strings.Left(Me.txtFolderName.Text, 250)

        Dim oComm As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_EshopStructure SET Nazev=@Nazev, " _
                                              & "Popis=@Popis, " _
                                              & "SortIndex=@SortIndex, " _
                                              & "ShowBB=COALESCE(@ShowBB, ShowBB), " _
                                              & "OnStockOnly=@OnStockOnly" _
                                              & " WHERE ID=@ID", Database.Connection)
        oComm.Parameters.AddWithValue("@Nazev", Me.iFolderName)
        oComm.Parameters.AddWithValue("@Popis", Strings.Left(Me.txtPopis.Text, 800))
        oComm.Parameters.AddWithValue("@SortIndex", Me.nmSortIndex.Value)
        ' With no selection, NULL is passed and COALESCE keeps the stored ShowBB unchanged.
        If Me.cboShowBB.SelectedItem Is Nothing Then
            oComm.Parameters.AddWithValue("@ShowBB", DBNull.Value)
        Else
            oComm.Parameters.AddWithValue("@ShowBB", Val(Me.cboShowBB.SelectedItem.DataValue))
        End If
        oComm.Parameters.AddWithValue("@OnStockOnly", IIf(Me.chkOnlyOnStock.Checked, 1, 0))
        oComm.Parameters.AddWithValue("@ID", Me.iID)
        oComm.ExecuteNonQuery()
        Database.Close(oComm)
    End Sub

    Private Function ValidateForm() As Boolean
        If Trim(Me.txtFolderName.Text).Length > 0 Then Return True
        Ixleza.Controls.UI.MsgboxTranslated("Zadejte název složky!", MsgBoxStyle.Information, Nothing, "")
        Return False
    End Function

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SetEshopStructure_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' A blank or whitespace-only name cancels the close, so the dialog stays open with
            ' DialogResult still OK until the user presses OK or Cancel again.
            If ValidateForm() Then
                Me.Ulozit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub FillShowBB(ByVal Value As Integer)
        Dim oComm As New SqlClient.SqlCommand
        Dim oRet As SqlClient.SqlDataReader = Nothing
        ' The items carry data values 1 to 3 in list order, so a stored value maps to index value
        ' minus one. For example, ShowBB 3 selects index 2, the B2C-only item.
        Dim CBBVal As Integer = Value - 1

        Try
            Me.cboShowBB.Items.Clear()
            Me.cboShowBB.Items.Add(1, "Zobrazovat všude")
            Me.cboShowBB.Items.Add(2, "Zobrazovat pouze na B2B e-shopu")
            Me.cboShowBB.Items.Add(3, "Zobrazovat pouze na B2C e-shopu")
            ' A value outside 1 to 3 leaves nothing selected, which Ulozit then treats as keeping
            ' the stored value.
            If Value >= 1 And Value <= 3 Then
                Me.cboShowBB.SelectedIndex = CBBVal
            Else
                CBBVal = 0
            End If

        Catch ex As Exception

        Finally

            Database.Close(oRet, oComm)

        End Try
    End Sub

End Class
