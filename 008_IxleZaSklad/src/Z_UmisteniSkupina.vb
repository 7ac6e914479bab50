Public Class Z_UmisteniSkupina


#Region "Deklarace a procedury"

    Private iIDSkupina As Integer = -1
    Private iIDSklad As Integer = -1

    Private Sub Z_UmisteniSkupina_OnSaveForm() Handles Me.OnSaveForm
        ' Runs when the base form raises OnSaveForm; appending "" turns a Nothing text into an
        ' empty string before trimming.
        Core.NETCore.Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iIDSkupina, iIDSklad) = Trim(txtPozice.Text & "")

    End Sub

    Private Sub Nacist()

    End Sub

    Public Sub New(ByVal IDSkupina As Integer, ByVal IDSklad As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSkupina = IDSkupina
        iIDSklad = IDSklad

        ' Read only after both IDs are set.
        txtPozice.Text = Core.NETCore.Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iIDSkupina, iIDSklad)

    End Sub


#End Region

End Class
