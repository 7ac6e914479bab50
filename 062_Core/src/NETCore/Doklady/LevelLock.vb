Imports System.Data.SqlClient

Namespace NETCore.Doklady
''' <summary>
''' Urovne podpisu (uzamceni) dokladu: DOKLADY.Podpis_LEVELn = 1 znamena, ze doklad danou urovni
''' prosel; LedgerRelease (uroven 6) je schvaleni k uhrade.
''' </summary>
Public Class LevelLock
    Public Enum LevelLockLevels
        LedgerRelease = 6
        LEVEL_ZAVEDENIDOKLADU = 1
        LEVEL_REGISTRACE = 2
        LEVEL_KONTROLA_FAKTURY = 4
        LEVEL_ZAUCTOVANI_FAKTURY = 6
        LEVEL_SCHVALENI_UHRADY = 7
        Level4_Uzamceno = 4
        Level6_Uzamceno = 6
        Level7_Uzamceno = 7
        Level1_Uctovnictvi = 1
        Level2_FaKUv = 2
        Level3_Provozovatel = 3
        Level4_FormalniSpravnost = 4
        Level6_Zauctovani = 6
        Level7_SchvaleniUhrady = 7
        ''' <summary>5. uroven: prijem na sklad.</summary>
        Prijem = 5
        ' Urovne, jak je jmenuji okna prijatych dokladu (009): cisla urovni podpisu 1-8 (11).
        Level01 = 1
        Level02 = 2
        Level03 = 3
        Level04 = 4
        Level05 = 5
        Level06 = 6
        Level07 = 7
        Level08 = 8
        Level_I = 1
        Level_II = 2
        Level_III = 3
        Level_IV = 4
        Level_V = 5
        Level_VI = 6
        Level_VII = 7
        Level_VIII = 8
        Level_IX = 9
        Level_X = 10
        Level_XI = 11
        ' Faktura prijata (Doklad): prava 237, 238, 240, 241, 242 (prijem na sklad), 244.
        HlavickySoubory = 1
        PoleZakaznika = 2
        PozenovaneSklady = 3
        OdmitnutoKomentar = 4
        PNT_Vyrizeno = 5
        KategorieDokladu = 6
        Naklady = 7
        Gratis = 8
        ' Dodaci list: 3. uroven prejimaci protokol, 5. prijem na sklad.
        PPPrijato = 3
        PrijatoNaSklad = 5
        ' Zalohova faktura prijata (Doklad_Zaloha).
        Zahlavi = 1
        Polozky = 2
        Dodavatel = 3
        PPH = 4
        CisloDokladu = 5
        FormaUhrady = 6
        Uhrada = 7
        Info = 8
        ' Jak je jmenuji okna prijatych dokladu (009).
        Sklad = 5
        RelaceUhrady = 7
    End Enum

    Public Shared Function LockState(ByVal IDDoklad As Integer, ByVal Level As LevelLockLevels) As Boolean
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT isnull(Podpis_LEVEL" & CInt(Level) & ",0) FROM DOKLADY WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", IDDoklad)
            Return Val(cm.ExecuteScalar & "") = 1
        End Using
    End Function
End Class
End Namespace
