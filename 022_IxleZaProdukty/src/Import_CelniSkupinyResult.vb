''' <summary>
''' Vysledek importu celnich kodu/skupin (Import_CelniKody, Import_CelniSkupiny): soubor a pocty
''' uspesnych, ignorovanych a chybnych radku.
''' </summary>
Public Class Import_CelniSkupinyResult
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This text box is the form's only control, and the Dock setting in the constructor makes it
    ''' fill the whole 420 by 160 client area.
    ''' </summary>
    Private ReadOnly txtVysledek As New TextBox

    ''' <summary>
    ''' Only the Count of each Collection is read, so all three must be non-Nothing, and their items
    ''' never appear in the window.
    ''' </summary>
    Public Sub New(ByVal Soubor As String, ByVal Uspesne As Collection, ByVal Ignorovane As Collection, ByVal Chybne As Collection)
        Me.Text = "Výsledek importu"
        Me.ClientSize = New Size(420, 160)
        txtVysledek.Multiline = True
        txtVysledek.ReadOnly = True
        txtVysledek.Dock = DockStyle.Fill
        ' The four lines are joined with vbCrLf, which a Multiline TextBox needs in order to break
        ' lines.
        txtVysledek.Text = "Soubor: " & Soubor & vbCrLf &
                           "Úspěšně importováno: " & Uspesne.Count & vbCrLf &
                           "Ignorováno: " & Ignorovane.Count & vbCrLf &
                           "Chybné řádky: " & Chybne.Count
        Me.Controls.Add(txtVysledek)
    End Sub

End Class
