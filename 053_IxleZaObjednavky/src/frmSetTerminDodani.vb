''' <summary>
''' Termín dodání vybraných položek objednávky u dodavatele (Synaptic_Objednavky_Vydane_Polozky,
''' nástroj SetDeliveryTerm): datum DT_Termin, OK nebo Zrušit.
''' </summary>
Public Class frmSetTerminDodani
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Short format shows only the date.
    ''' </summary>
    Friend WithEvents DT_Termin As New DateTimePicker With {.Dock = DockStyle.Top, .Format = DateTimePickerFormat.Short}
    Friend WithEvents BtnOK As New Ixleza.Controls.IStandardButton With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Right}
    Friend WithEvents BtnStorno As New Ixleza.Controls.IStandardButton With {.Text = "Zrušit", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Right}

    Public Sub New()
        Text = "Termín dodání"
        ClientSize = New Size(260, 64)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Dim Tlacitka As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
        ' Right-docked controls are laid out from the last one added, so OK takes the right edge
        ' and Zrušit sits to its left.
        Tlacitka.Controls.Add(BtnStorno)
        Tlacitka.Controls.Add(BtnOK)
        Controls.Add(DT_Termin)
        Controls.Add(Tlacitka)
        ' Enter acts as OK and Esc as Zrušit.
        AcceptButton = BtnOK
        CancelButton = BtnStorno
    End Sub
End Class
