''' <summary>
''' Odecet hotovosti pri uhrade v pokladne (tisk faktury): castka k uhrade v mene dokladu, prijata
''' hotovost a kolik se vraci.
''' </summary>
Public Class frmPokladnaOdecetHotovosti
    Inherits Form

    Private ReadOnly iCastka As Double
    Private ReadOnly iMena As String
    Friend ReadOnly LblCastka As New Label With {.Dock = DockStyle.Top, .Height = 28, .Font = New Font("Tahoma", 12, FontStyle.Bold)}
    ''' <summary>
    ''' Two decimals and an upper bound of 100000000. The minimum stays at the default of 0, so the
    ''' received amount cannot be negative.
    ''' </summary>
    Friend ReadOnly NmPrijato As New NumericUpDown With {.Dock = DockStyle.Top, .DecimalPlaces = 2, .Maximum = 100000000, .Font = New Font("Tahoma", 12)}
    Friend ReadOnly LblVratit As New Label With {.Dock = DockStyle.Top, .Height = 28, .Font = New Font("Tahoma", 12, FontStyle.Bold)}
    Friend ReadOnly BtnOK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK", .DialogResult = DialogResult.OK}

    Public Sub New(ByVal Castka As Double, ByVal Mena As String)
        iCastka = Castka
        iMena = Mena
        Text = Ixleza.Controls.TSaver.TranslateObject("Odečet hotovosti")
        Width = 320
        Height = 180
        StartPosition = FormStartPosition.CenterParent
        ' Top-docked controls stack from the last added, so from top to bottom the window shows
        ' the amount due, the received amount and then the change; the OK button docks at the
        ' bottom.
        Controls.Add(LblVratit)
        Controls.Add(NmPrijato)
        Controls.Add(LblCastka)
        Controls.Add(BtnOK)
        AcceptButton = BtnOK
        LblCastka.Text = Ixleza.Controls.TSaver.TranslateObject("K úhradě") & ": " & Format(iCastka, "# ### ##0.00") & " " & iMena
        ' The received amount starts equal to the amount due, so the change starts at 0. Max(0, …)
        ' keeps a negative amount from going below the control's minimum. The handler is attached
        ' after this, so Prepocet runs once explicitly.
        NmPrijato.Value = CDec(Math.Max(0, iCastka))
        AddHandler NmPrijato.ValueChanged, Sub() Prepocet()
        Prepocet()
    End Sub

    ''' <summary>Vraci se prijata hotovost bez castky k uhrade.</summary>
    Private Sub Prepocet()
        ' Change is received minus due: 1500 received on 1250.50 gives 249.50, and receiving less
        ' than the amount due gives a negative number.
        LblVratit.Text = Ixleza.Controls.TSaver.TranslateObject("Vrátit") & ": " & Format(CDbl(NmPrijato.Value) - iCastka, "# ### ##0.00") & " " & iMena
    End Sub
End Class
