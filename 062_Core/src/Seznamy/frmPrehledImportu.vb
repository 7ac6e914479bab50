''' <summary>
''' Přehled importů: relace importů (NETCore.Import.ImportSessions) s názvem, souborem,
''' uživatelem, začátkem, koncem a výsledkem. Hledání v názvu, souboru a výsledku, rozsah data
''' zahájení; Upravit ukáže výsledek vybraného importu.
''' </summary>
Public Class frmPrehledImportu
    Inherits SeznamTabulky

    Public Sub New()
        MyBase.New("Přehled importů", "Provedené importy a jejich výsledky")
        BtnNovy.Visible = False
        BtnSmazat.Visible = False
        BtnUpravit.Text = "Výsledek"
        Caption.AddSearchColumn("Import", "Nazev")
        Caption.AddSearchColumn("Soubor", "Soubor")
        Caption.AddSearchColumn("Výsledek", "Vysledek")
        Caption.AddDateColumn("Zahájení", "DatumZahajeni")
        Caption.ViewDate = True
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT IMPORT_Sessions.ID, IMPORT_Sessions.Nazev, IMPORT_Sessions.Popis, IMPORT_Sessions.Soubor, v_UZIVATELE_Jmeno.Uzivatel, " &
               "IMPORT_Sessions.DatumZahajeni, IMPORT_Sessions.DatumUkonceni, IMPORT_Sessions.Vysledek " &
               "FROM IMPORT_Sessions LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=IMPORT_Sessions.ID_Uzivatel"
    End Function

    Protected Overrides Function Upravit(ByVal ID As Integer) As Boolean
        Using f As New FrmUpravaZaznamu(Grid.SelectedValue("Nazev"))
            f.PridatText("Vysledek", "Výsledek", Hodnota("SELECT Vysledek FROM IMPORT_Sessions WHERE ID=@P0", ID))
            f.Potvrdit()
        End Using
        Return False
    End Function

End Class
