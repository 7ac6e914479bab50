Imports System.Data.SqlClient

Namespace NETCore.ServiceTools
''' <summary>
''' Vyjimky databazovych triggeru: po dobu zmeny zaznamu ID se pro nej zapise vyjimka daneho druhu
''' (SYSTEM_TriggerExceptions), kterou trigger cte a zaznam preskoci; po zmene se vyjimka odstrani.
''' </summary>
Public Class DBTriggerController

    Public Enum TriggerExceptions
        WarehouseItemUpdated = 1
        CancellDeleVydejka = 2
    End Enum

    Public Shared Sub AddTriggerException(ByVal ID As Integer, ByVal Druh As TriggerExceptions)
        Zapsat("INSERT INTO SYSTEM_TriggerExceptions (ID_Zaznam, Druh, ID_Uzivatel, Datum) VALUES (@ID, @Druh, @Uzivatel, getdate())", ID, Druh)
    End Sub

    Public Shared Sub RemoveTriggerException(ByVal ID As Integer, ByVal Druh As TriggerExceptions)
        Zapsat("DELETE FROM SYSTEM_TriggerExceptions WHERE ID_Zaznam=@ID AND Druh=@Druh AND ID_Uzivatel=@Uzivatel", ID, Druh)
    End Sub

    Private Shared Sub Zapsat(ByVal SQL As String, ByVal ID As Integer, ByVal Druh As TriggerExceptions)
        Database.Execute(SQL, "@ID", ID, "@Druh", CInt(Druh), "@Uzivatel", CurrentConnection.mdCurrent.User.ID)
    End Sub
End Class
End Namespace
