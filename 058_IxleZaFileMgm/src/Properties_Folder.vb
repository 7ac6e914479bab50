''' <summary>
''' Loads one FILES_Slozky row by the ID given at construction and shows its trimmed Nazev in
''' TxtNazev.
''' </summary>
Public Class Properties_Folder
    Private iID As Integer = -1

    Public Sub New(ByVal ID As Integer)
        MyBase.New()
        InitializeComponent()
        iID = ID
        ' Runs after InitializeComponent, since it fills TxtNazev.
        Nacist()
    End Sub
    Private Sub Nacist()
        Dim Rcd As New ADODB.Recordset
        Rcd.Open("SELECT * FROM FILES_Slozky WHERE ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Rcd.EOF Then
            ' Appending "" turns a database Null into text before Trim.
            TxtNazev.Text = Trim(Rcd.Fields("Nazev").Value & "")

        End If
        Rcd.Close()
        Rcd = Nothing
    End Sub
    Private Sub Ulozit()

    End Sub
End Class
