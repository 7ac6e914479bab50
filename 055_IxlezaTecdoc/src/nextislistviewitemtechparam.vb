''' <summary>
''' Jeden technicky parametr polozky v seznamu (nextiscustomlistviewitem): nazev, hodnota a jednotka na radku.
''' </summary>
Public Class nextislistviewitemtechparam
    Inherits UserControl

    Friend WithEvents lblName As New Label With {.Dock = DockStyle.Left, .Width = 160, .TextAlign = ContentAlignment.MiddleLeft}
    Friend WithEvents lblValue As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}

    Public Sub New(ByVal Name As String, ByVal Value As String, ByVal Unit As String)
        Me.Height = 18
        lblName.Text = Name
        lblValue.Text = Trim(Value & " " & Unit)
        Me.Controls.Add(lblValue)
        Me.Controls.Add(lblName)
    End Sub
End Class
