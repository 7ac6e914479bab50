' Modal dialog for a single scanned code: the caller sets Popis and optionally BarCode, shows the
' dialog, and reads BarCode back after an OK result.
Namespace NETCore.Hardware.GUI
''' <summary>
''' Snimani caroveho kodu: ctecka pise kod jako klavesnice do pole, Enter nebo OK potvrdi.
''' </summary>
Public Class BarCodeReader
    Inherits Form

    Private LblPopis As New Label With {.Name = "LblPopis", .Dock = DockStyle.Top, .Height = 60}
    Private TxtKod As New TextBox With {.Name = "TxtKod", .Dock = DockStyle.Top}
    Private BtnOK As New Button With {.Name = "BtnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Right}
    Private BtnStorno As New Button With {.Name = "BtnStorno", .Text = "Storno", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Right}

    Public Sub New()
        Text = Ixleza.Controls.TSaver.TranslateObject("Čárový kód")
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 120)
        Dim Tlacitka As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
        Tlacitka.Controls.AddRange(New Control() {BtnOK, BtnStorno})
        ' Docking lays out the last added control first, so the button panel takes the bottom, the
        ' label takes the top, and the text box sits under the label.
        Controls.AddRange(New Control() {TxtKod, LblPopis, Tlacitka})
        ' A scanner that ends the code with Enter therefore closes the dialog with OK; Escape maps
        ' to Storno.
        AcceptButton = BtnOK
        CancelButton = BtnStorno
    End Sub

    ''' <summary>Text nad polem (co se snima).</summary>
    Public Property Popis As String
        Get
            Return LblPopis.Text
        End Get
        Set(ByVal value As String)
            LblPopis.Text = value
        End Set
    End Property

    ''' <summary>Sejmuty kod; na zacatku predvyplneny.</summary>
    Public Property BarCode As String
        Get
            Return TxtKod.Text
        End Get
        Set(ByVal value As String)
            TxtKod.Text = value
        End Set
    End Property
End Class
End Namespace
