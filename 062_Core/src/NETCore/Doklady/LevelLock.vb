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
