Namespace NETCore.Hardware.GUI
''' <summary>
''' Pole caroveho kodu karty: ctecka pise kod jako klavesnice, Enter ho potvrdi (BarCodeReaded);
''' BarCode drzi zapsany kod.
''' </summary>
Public Class ctlBarCode
    Inherits UserControl

    Private WithEvents TxtKod As New TextBox With {.Name = "TxtKod", .Dock = DockStyle.Fill}

    Public Event BarCodeReaded(ByVal BarCode As String)

    Public Sub New()
        Height = TxtKod.Height
        Controls.Add(TxtKod)
    End Sub

    Public Property BarCode As String
        Get
            Return TxtKod.Text
        End Get
        Set(ByVal value As String)
            TxtKod.Text = value & ""
        End Set
    End Property

    Private Sub TxtKod_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtKod.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        e.SuppressKeyPress = True
        RaiseEvent BarCodeReaded(Trim(TxtKod.Text))
    End Sub
End Class
End Namespace
