Namespace NETCore.Doklady
''' <summary>
''' Vyber dokladu: okno se seznamem dokladu partnera (Core.Seznam_Doklady); OK vrati ID
''' vybraneho dokladu, zavreni bez vyberu -1.
''' </summary>
Public Class UI
    Public Shared Function ListItem(ByVal IDKontakt As Integer, ByVal Filtr As Seznam_Doklady.FiltrKontaktu, ByVal ViewPrijate As Boolean, ByVal ViewVydane As Boolean, ByVal ViewInterni As Boolean,
                                    ByVal ViewFactoring As Boolean, ByVal ViewZapocty As Boolean, ByVal StavUhrady As Vydane.Enums.StavUhrady) As Integer
        Return ListItem(IDKontakt, Filtr, ViewPrijate, ViewVydane, ViewInterni, ViewFactoring, ViewZapocty, False, Now, Now, StavUhrady, GrmGetDoklady.ZobrazeniDodacichListu.Vse)
    End Function

    Public Shared Function ListItem(ByVal IDKontakt As Integer, ByVal Filtr As Seznam_Doklady.FiltrKontaktu, ByVal ViewPrijate As Boolean, ByVal ViewVydane As Boolean, ByVal ViewInterni As Boolean,
                                    ByVal ViewFactoring As Boolean, ByVal ViewZapocty As Boolean, ByVal ViewDodaciListy As Boolean, ByVal Od As Date, ByVal [Do] As Date,
                                    ByVal StavUhrady As Vydane.Enums.StavUhrady, ByVal DodaciListy As GrmGetDoklady.ZobrazeniDodacichListu) As Integer
        Dim Vybrany As Integer = -1
        Using F As New Form With {.Text = "Výběr dokladu", .Width = 640, .Height = 420, .StartPosition = FormStartPosition.CenterParent}
            Dim Seznam As New Seznam_Doklady With {.Dock = DockStyle.Fill, .IDKontakt = If(Filtr = Seznam_Doklady.FiltrKontaktu.Vse, -1, IDKontakt), .TypFiltruKontaktu = Filtr,
                                                  .VeiwPrijateDoklady = ViewPrijate, .ViewVydaneDoklady = ViewVydane, .ViewInterniDoklady = ViewInterni, .ViewFactoring = ViewFactoring,
                                                  .ViewZapocty = ViewZapocty, .ViewPrijateDodaciListy = DodaciListy, .ViewStavUhrady = StavUhrady}
            Dim OK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            AddHandler Seznam.SelectionChange, Sub(ID As Integer) Vybrany = ID
            F.Controls.Add(Seznam)
            F.Controls.Add(OK)
            F.AcceptButton = OK
            Seznam.Nacist()
            If F.ShowDialog() <> DialogResult.OK Then Return -1
        End Using
        Return Vybrany
    End Function
End Class
End Namespace
