''' <summary>
''' Pohyby skladove skupiny ve vsech skladech (okno SkladovaMultiskupina): polozky prijemek a
''' vydejek vsech karet skupiny, se skladem karty, nejnovejsi nahore.
''' </summary>
Public Class ctlPohybMultiskupina
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid

    Public Sub New()
        IxleZaGrid1 = New Core.IxleZaGrid
        IxleZaGrid1.Dock = DockStyle.Fill
        IxleZaGrid1.Name = "IxleZaGrid1"
        Me.Controls.Add(IxleZaGrid1)
    End Sub

    ''' <summary>Nacte pohyby skupiny IDSkupina ve vsech skladech.</summary>
    Public Sub Nacist(ByVal IDSkupina As Integer)
        Pohyby.Nacist(IxleZaGrid1, Pohyby.PodminkaSkupiny, IDSkupina, -1)
    End Sub
End Class
