''' <summary>
''' Vyber OE cisla vyrobce (CROSS_Oem) podle cisla: po zadani cisla (Enter nebo opusteni
''' pole) najde OE cislo a drzi jeho ID (IDCross, -1 = zadne); nastavene ID ukaze cislo a vyrobce.
''' </summary>
Public Class Polozka_Cross
    Inherits System.Windows.Forms.UserControl

    Public WithEvents txt_KodZbozi As New TextBox
    Private ReadOnly lblPopis As New Label With {.AutoSize = False, .Text = "OE číslo :", .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly lblNazev As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
    ''' <summary>
    ''' -1 means no OE number is selected; the IDCross setter maps every value of 0 or less to -1.
    ''' </summary>
    Private iIDCross As Integer = -1

    Public Sub New()
        lblPopis.SetBounds(0, 2, 100, 18)
        txt_KodZbozi.SetBounds(102, 0, 150, 20)
        lblNazev.SetBounds(256, 2, 300, 18)
        Controls.AddRange(New Control() {lblPopis, txt_KodZbozi, lblNazev})
        Size = New Size(560, 22)
    End Sub

    Public Property IDCross As Integer
        Get
            Return iIDCross
        End Get
        Set(ByVal value As Integer)
            ' E.g. 0 or -5 becomes -1, both fields are cleared and no query runs.
            iIDCross = If(value > 0, value, -1)
            txt_KodZbozi.Text = "" : lblNazev.Text = ""
            If iIDCross = -1 Then Exit Property
            Dim cm As New SqlCommand("SELECT CROSS_Oem.OEM_Cislo, CROSS_Vyrobci.Nazev FROM CROSS_Oem LEFT JOIN CROSS_Vyrobci ON CROSS_Oem.ID_Vyrobce=CROSS_Vyrobci.ID WHERE CROSS_Oem.ID=@ID", NETCore.Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", iIDCross)
                Using rd As SqlDataReader = cm.ExecuteReader
                    ' Only the first row is used. A missing manufacturer leaves the name empty.
                    If rd.Read Then txt_KodZbozi.Text = Trim(rd("OEM_Cislo") & "") : lblNazev.Text = Trim(rd("Nazev") & "")
                End Using
            Finally
                NETCore.Database.Close(cm)
            End Try
        End Set
    End Property

    Private Sub Najit()
        Dim Kod As String = Trim(txt_KodZbozi.Text)
        ' The match is exact on the trimmed code; when several rows match, the lowest ID wins.
        Dim o As Object = NETCore.Database.Scalar("SELECT TOP 1 ID FROM CROSS_Oem WHERE OEM_Cislo=@Kod ORDER BY ID", "@Kod", Kod)
        ' Nothing or DBNull becomes -1. Assigning IDCross clears the text box and, on a match,
        ' refills it with the stored OEM_Cislo.
        IDCross = If(o Is Nothing OrElse IsDBNull(o), -1, CInt(o))
        ' Puts the typed code back after the setter cleared it, so an unmatched entry stays
        ' visible.
        If iIDCross = -1 Then txt_KodZbozi.Text = Kod
    End Sub

    Private Sub txt_KodZbozi_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt_KodZbozi.KeyDown
        If e.KeyCode = Keys.Enter Then Najit()
    End Sub

    Private Sub txt_KodZbozi_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles txt_KodZbozi.Validated
        ' Also runs after Enter if the user then leaves the field, so the lookup repeats with the
        ' same text.
        Najit()
    End Sub
End Class

