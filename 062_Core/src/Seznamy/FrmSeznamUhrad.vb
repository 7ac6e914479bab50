''' <summary>
''' Seznam úhrad dokladů (DOKLADY_Uhrady, jak je čtou závazky, pohledávky a výpisy): datum,
''' částka, číslo dokladu a partner. Hledání v čísle dokladu a partnerovi, rozsah dat úhrady;
''' nová úhrada k dokladu zadanému číslem, úprava data a částky, smazání.
''' </summary>
Public Class FrmSeznamUhrad
    Inherits SeznamTabulky

    Public Sub New()
        MyBase.New("Úhrady", "Úhrady dokladů")
        Caption.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        Caption.AddSearchColumn("Partner", "Partner")
        Caption.AddDateColumn("Datum úhrady", "Datum")
        Caption.ViewDate = True
        Grid.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", IxleZaGrid.SummaryField.SummaryFormat.Currency)
    End Sub

    ''' <summary>Úhrady jednoho dokladu: hledá jeho číslo (Uhrada.UHRADY_Show), bez rozsahu dat.</summary>
    Public Sub New(ByVal IDDoklad As Integer)
        Me.New()
        Caption.ViewDate = False
        Caption.SearchText = Hodnota("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@P0", IDDoklad) & ""
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT DOKLADY_Uhrady.ID, DOKLADY_Uhrady.ID_Doklad, DOKLADY_Uhrady.Datum, DOKLADY_Uhrady.Castka, DOKLADY_Uhrady.Castka_Cizi, " &
               "DOKLADY.Cislo_Dokladu, V_KONTAKTY_NAZEV.Nazev AS Partner " &
               "FROM DOKLADY_Uhrady LEFT JOIN DOKLADY ON DOKLADY.ID=DOKLADY_Uhrady.ID_Doklad " &
               "LEFT JOIN V_KONTAKTY_NAZEV ON V_KONTAKTY_NAZEV.ID=DOKLADY.ID_Kontakt"
    End Function

    Protected Overrides Function Novy() As Boolean
        Using f As New FrmUpravaZaznamu("Nová úhrada")
            f.PridatText("Cislo_Dokladu", "Číslo dokladu", "")
            f.PridatDatum("Datum", "Datum úhrady", Today)
            f.PridatCislo("Castka", "Částka", 0, 2)
            f.Kontrola = Function(d) If(IDDokladu(CStr(d.Hodnota("Cislo_Dokladu"))) > 0, "", "Doklad " & CStr(d.Hodnota("Cislo_Dokladu")) & " neexistuje.")
            If Not f.Potvrdit() Then Return False
            Hodnota("INSERT INTO DOKLADY_Uhrady (ID_Doklad, Datum, Castka) VALUES (@P0, @P1, @P2)",
                    IDDokladu(CStr(f.Hodnota("Cislo_Dokladu"))), f.Hodnota("Datum"), f.Hodnota("Castka"))
            Return True
        End Using
    End Function

    Private Shared Function IDDokladu(ByVal Cislo As String) As Integer
        If Cislo = "" Then Return 0
        Return CInt(Val(Hodnota("SELECT min(ID) FROM DOKLADY WHERE Cislo_Dokladu=@P0", Cislo) & ""))
    End Function

    Protected Overrides Function Upravit(ByVal ID As Integer) As Boolean
        Using f As New FrmUpravaZaznamu("Úhrada dokladu " & Grid.SelectedValue("Cislo_Dokladu"))
            f.PridatDatum("Datum", "Datum úhrady", Hodnota("SELECT Datum FROM DOKLADY_Uhrady WHERE ID=@P0", ID))
            f.PridatCislo("Castka", "Částka", Hodnota("SELECT Castka FROM DOKLADY_Uhrady WHERE ID=@P0", ID), 2)
            If Not f.Potvrdit() Then Return False
            Hodnota("UPDATE DOKLADY_Uhrady SET Datum=@P0, Castka=@P1 WHERE ID=@P2", f.Hodnota("Datum"), f.Hodnota("Castka"), ID)
            Return True
        End Using
    End Function

    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        Return Core.NETCore.Database.DeleteRecord("DOKLADY_Uhrady", ID, True)
    End Function

End Class
