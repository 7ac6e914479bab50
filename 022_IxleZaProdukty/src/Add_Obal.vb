' A dialog for one row of SKLAD_Produkty_Vlastnosti, chosen by the ID passed to the constructor.
' Construction reads that row. OK sets DialogResult to Yes, writes the row back and closes. Storno
' closes, first deleting the row when AddNewMode is true.
Imports Core
Imports Ixleza

Public Class Add_Obal
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Holds -1 until the constructor sets it, and Val turns it into the number in each query's
    ''' WHERE clause.
    ''' </summary>
    Dim iID As Integer = -1
    Public AddNewMode As Boolean = False

    Public Sub New(ID As Integer, AddNewMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        ' Must be set before any button click, because Storno reads it.
        Me.AddNewMode = AddNewMode
        Nacist()

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Ulozit()
        Me.Close()
    End Sub
    Private Sub Nacist()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty_Vlastnosti where ID=" & Val(iID), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
        If Not rs.EOF Then
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Private Sub Ulozit()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty_Vlastnosti where ID=" & Val(iID), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Update runs only when a row with this ID exists, so with no match nothing is written.
        If Not rs.EOF Then
            rs.Update()
        End If
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode = True Then
            Dim rs As New ADODB.Recordset
            ' The DELETE goes through Recordset.Open, which returns no rows, so the recordset is
            ' not read or closed.
            rs.Open("DELETE SKLAD_Produkty_Vlastnosti where ID=" & Val(iID), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
            rs = Nothing
        End If
        Me.Close()
    End Sub

    Private Sub Add_Obal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub
End Class
