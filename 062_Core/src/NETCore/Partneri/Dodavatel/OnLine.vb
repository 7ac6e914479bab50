Namespace NETCore.Partneri.Dodavatel.OnLine
''' <summary>
''' On-line sluzby dodavatelu (dostupnost a objednavky u dodavatele, SYSTEM_Kontakty.OnlineWSType).
''' </summary>
Public Enum Suppliers
    None = 0
    aci = 2
    motoprofil = 3
    polcar = 4
    gallenex = 5
    geparts = 6
    ''' <summary>Dodavatele, jak je jmenuje odeslani objednavky (023): Motorgal a jeho PRO sluzba, sklady GALLENEX a jejich seznam (Doplnky).</summary>
    Motorgal = 110
    Motorgal_PRO = 111
    GALLENEX_Stocks = 112
    Doplnky = 113
    ''' <summary>Dodavatele, od nichz seznamy prijatych dokladu a dodacich listu (009) importuji doklady
    ''' (soubory XML tychz dodavatelu maji druh jejich sluzby).</summary>
    Hart = 90
    SELBENIX = 91
    MOTOROL = 92
    HART_XML = Hart
    ACI_XML = aci
    Moto_Profil_XML = motoprofil
    Polcar_XML = polcar
    GALLENEX_Automotive_XML = gallenex
End Enum

''' <summary>Volba on-line sluzby dodavatele a jeji nastaveni.</summary>
Public Class UI

    Public Shared Sub GetList(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Suppliers)
        Cbo.Items.Clear()
        For Each s As Suppliers In [Enum].GetValues(GetType(Suppliers))
            Cbo.Items.Add(CInt(s), If(s = Suppliers.None, Ixleza.Controls.TSaver.TranslateObject("<nenastaveno>"), s.ToString))
        Next
        Cbo.Value = CInt(Selected)
    End Sub

    ''' <summary>Nastaveni pripojeni ke sluzbe dodavatele pro stredisko partnera (frmOnlineWSConfig).</summary>
    Public Shared Sub ShowConfig(ByVal Supplier As Suppliers, ByVal IDPartner As Integer, ByVal IDStredisko As Integer)
        Using f As New frmOnlineWSConfig(Supplier, IDPartner, IDStredisko)
            f.ShowDialog()
        End Using
    End Sub

End Class
End Namespace
