''' <summary>
''' Hromadný přehled docházky (menu DOCHAZKA_PREHLEDHROMADNY): okno s přehledem AX_DochazkaHromadne,
''' události docházky všech zaměstnanců za měsíc vybraný v hledání; načte se při otevření.
''' </summary>
Public Class FrmDochazkaPrehledHromadny
    Inherits Ixleza.Controls.IForm

    Friend WithEvents AX_DochazkaHromadne1 As New AX_DochazkaHromadne With {.Name = "AX_DochazkaHromadne1", .Dock = DockStyle.Fill}

    Public Sub New()
        MyBase.New()
        Text = "Hromadný přehled docházky"
        Size = New Size(1000, 600)
        Controls.Add(AX_DochazkaHromadne1)
        AX_DochazkaHromadne1.Nacist()
    End Sub

End Class
