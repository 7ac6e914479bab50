''' <summary>
''' Dialog for entering a quantity: the number control starts at 1, and only confirming copies its
''' value into QuantityMJ and closes with OK, while cancelling closes with Cancel and leaves
''' QuantityMJ at 1.0.
''' </summary>
Public Class frmSetQuantityMJ

    Private iQuantityMJ As Double = 1.0
    Public ReadOnly Property QuantityMJ() As Double
        Get
            Return iQuantityMJ
        End Get
    End Property

    Public Sub New()
        MyBase.New
        InitializeComponent()
        ' Must follow InitializeComponent, which creates the number control this sets.
        Call Nacist()
    End Sub

    Private Sub Nacist()
        nmQuantityMJ.Value = 1
    End Sub 

    Private Sub BtnSelect_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelect.Click
        iQuantityMJ = nmQuantityMJ.Value
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
