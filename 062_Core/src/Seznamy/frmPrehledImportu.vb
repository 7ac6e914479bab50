''' <summary>
''' Přehled importů: relace importů (NETCore.Import.ImportSessions) s názvem, souborem,
''' uživatelem, začátkem, koncem a výsledkem. Hledání v názvu, souboru a výsledku, rozsah data
''' zahájení; Upravit ukáže výsledek vybraného importu.
''' </summary>
Public Class frmPrehledImportu
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Přehled importů", "Provedené importy a jejich výsledky")
        BtnUpravit.Text = "Výsledek"
        IxlezaCaption1.AddSearchColumn("Import", "Nazev")
        IxlezaCaption1.AddSearchColumn("Soubor", "Soubor")
        IxlezaCaption1.AddSearchColumn("Výsledek", "Vysledek")
        IxlezaCaption1.AddDateColumn("Zahájení", "DatumZahajeni")
        IxlezaCaption1.ViewDate = True
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT IMPORT_Sessions.ID, IMPORT_Sessions.Nazev, IMPORT_Sessions.Popis, IMPORT_Sessions.Soubor, v_UZIVATELE_Jmeno.Uzivatel, " &
               "IMPORT_Sessions.DatumZahajeni, IMPORT_Sessions.DatumUkonceni, IMPORT_Sessions.Vysledek " &
               "FROM IMPORT_Sessions LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=IMPORT_Sessions.ID_Uzivatel"
    End Function

    Protected Overrides ReadOnly Property LzeUpravit As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>Výsledek vybraného importu, jen k zobrazení (nic se neukládá).</summary>
    Protected Overrides Function Editor(ByVal ID As Integer) As EditorZaznamu
        Return New EditorZaznamu(Grd.SelectedValue("Nazev") & "", New List(Of EditorZaznamu.Pole) From {New EditorZaznamu.Pole("Vysledek", "Výsledek")},
                                 New Dictionary(Of String, Object) From {{"Vysledek", Prikaz("SELECT Vysledek FROM IMPORT_Sessions WHERE ID=@P0", ID)}})
    End Function

End Class
