''' <summary>
''' Connects a tree to a detail view: choosing a tree node loads the view and sets the main bar
''' description, while view events reload the tree.
''' </summary>
Public Class FrmSmernice

#Region " Volani tagu "

    Public Sub New()
        InitializeComponent()
        ' The tree is filled once, after the form's controls are created.
        SmerniceTree1.Nacist()
    End Sub

#End Region

#Region " Vnitrni udalosti "

    Private Sub SmerniceTree1_ItemSelect(ByVal ID As Integer, ByVal Name As String, ByVal Typ As SmerniceTree.SelectType) Handles SmerniceTree1.ItemSelect
        If Typ = SmerniceTree.SelectType.Folder Then
            ' Folders pass -1 to the view rather than their own ID.
            SmerniceView1.Nacist(-1)
            IFormMainBar1.Description = ""
        Else
            IFormMainBar1.Description = Name
            SmerniceView1.Nacist(ID)
        End If
    End Sub

    Private Sub SmerniceTree1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles SmerniceTree1.Load

    End Sub

    Private Sub SmerniceView1_Podpis() Handles SmerniceView1.Podpis
        SmerniceTree1.Nacist()
    End Sub

    Private Sub SmerniceView1_SmerniceUlozena(ByVal ID As Integer) Handles SmerniceView1.SmerniceUlozena
        SmerniceTree1.Nacist()
        ' Selecting after the reload makes the selection apply to the refreshed tree.
        SmerniceTree1.SmerniceSelect(ID)
    End Sub

#End Region

End Class
