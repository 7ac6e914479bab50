Namespace NETCore.Doklady
''' <summary>
''' Vyber dokladu: okno se seznamem dokladu (Core.Seznam_Doklady) partnera IDKontakt (-1 vsech);
''' OK vraci ID oznacenych dokladu, zruseni prazdny seznam.
''' </summary>
Public Class UI

    Public Shared Function ListGroup(ByVal IDKontakt As Integer, Optional ByVal Filtr As Seznam_Doklady.FiltrKontaktu = Seznam_Doklady.FiltrKontaktu.Vse,
                                     Optional ByVal Prijate As Boolean = True, Optional ByVal Vydane As Boolean = True, Optional ByVal Interni As Boolean = True,
                                     Optional ByVal Factoring As Boolean = True, Optional ByVal Zapocty As Boolean = True,
                                     Optional ByVal Stav As Vydane.Enums.StavUhrady = Vydane.Enums.StavUhrady.Vse) As List(Of Integer)
        Dim Vysledek As New List(Of Integer)
        Using f As New Form With {.Text = Preklady.Preklad.Text("Výběr dokladů"), .Width = 700, .Height = 450, .StartPosition = FormStartPosition.CenterParent}
            Dim Seznam As New Seznam_Doklady With {.Dock = DockStyle.Fill, .IDKontakt = IDKontakt, .TypFiltruKontaktu = Filtr,
                .VeiwPrijateDoklady = Prijate, .ViewVydaneDoklady = Vydane, .ViewInterniDoklady = Interni, .ViewFactoring = Factoring, .ViewZapocty = Zapocty, .ViewStavUhrady = Stav}
            Dim Ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            f.Controls.Add(Seznam)
            f.Controls.Add(Ok)
            f.AcceptButton = Ok
            Seznam.Nacist()
            If f.ShowDialog = DialogResult.OK Then
                For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Seznam.Grd.Selected.Rows
                    Vysledek.Add(CInt(r.Cells("ID").Value))
                Next
            End If
        End Using
        Return Vysledek
    End Function

End Class
End Namespace
