Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore


Namespace Zamestnanci

    ''' <summary>
    ''' TECHNICKA TRIDA PRO PRACI S ODMENAMI
    ''' </summary>
    Public Class cls_Odmeny
        ''' <summary>
        ''' Aktualizace priznaku aktivni
        ''' </summary>
        ''' <param name="ID">ID zaznamu</param>
        ''' <param name="State">Nova hodnota</param>
        Public Shared Sub Update_Aktivni(ByVal ID As Integer, ByVal State As Boolean)
            ' CByte(True) is 255 and CByte(False) is 0, so an active record is written as 255
            ' rather than 1.
            Dim adp As New SqlDataAdapter("UPDATE PERSONALISTIKA_OdmenyPokuty SET Aktivni = " & CByte(State) & " WHERE ID = " & ID, Database.Connection)
            adp.SelectCommand.ExecuteNonQuery()
            Database.Close(adp)
        End Sub
        ''' <summary>
        ''' Aktualizace priznaku zamknuto
        ''' </summary>
        ''' <param name="ID">ID zaznamu</param>
        ''' <param name="State">Nova hodnota</param>
        Public Shared Sub Update_Zamknuto(ByVal ID As Integer, ByVal State As Boolean)
            ' As in Update_Aktivni, a True State is written as 255.
            Dim adp As New SqlDataAdapter("UPDATE PERSONALISTIKA_OdmenyPokuty SET Zamknuto = " & CByte(State) & " WHERE ID = " & ID, Database.Connection)
            adp.SelectCommand.ExecuteNonQuery()
            Database.Close(adp)
        End Sub
        ''' <summary>
        ''' Aktualizace data zavedeni
        ''' </summary>
        ''' <param name="ID">ID zaznamu</param>
        Public Shared Sub Update_Zavedeno(ByVal ID As Integer)
            ' GETDATE() takes the database server's clock, not the client's.
            Dim adp As New SqlDataAdapter("UPDATE PERSONALISTIKA_OdmenyPokuty SET DatumZavedeni = GETDATE() WHERE ID = " & ID, Database.Connection)
            adp.SelectCommand.ExecuteNonQuery()
            Database.Close(adp)
        End Sub
        ''' <summary>
        ''' Aktualizace osoby, ktera zapsala zaznam
        ''' </summary>
        ''' <param name="ID">ID zaznamu</param>
        Public Shared Sub Update_Zapsal(ByVal ID As Integer)
            ' The logged-in user's ID is taken at call time.
            Dim adp As New SqlDataAdapter("UPDATE PERSONALISTIKA_OdmenyPokuty SET Zapsal = " & CurrentConnection.mdCurrent.User.ID & " WHERE ID = " & ID, Database.Connection)
            adp.SelectCommand.ExecuteNonQuery()
            Database.Close(adp)
        End Sub
        ''' <summary>
        ''' Aktualizace osoby, ktera zrušila zaznam
        ''' </summary>
        ''' <param name="ID">ID zaznamu</param>
        Public Shared Sub Update_Zrusil(ByVal ID As Integer)
            Dim adp As New SqlDataAdapter("UPDATE PERSONALISTIKA_OdmenyPokuty SET Zrusil = " & CurrentConnection.mdCurrent.User.ID & " WHERE ID = " & ID, Database.Connection)
            adp.SelectCommand.ExecuteNonQuery()
            Database.Close(adp)
        End Sub
        ''' <summary>
        ''' Vytvoreni prazdneho zaznamu odmeny
        ''' </summary>
        ''' <param name="ID_Zamestnanec">ID zamestnance</param>
        ''' <param name="IDPP">ID pracovniho pomeru</param>
        ''' <returns>Vraci ID zaznamu</returns>
        Public Shared Function CreateNewOdmena(ByVal ID_Zamestnanec As Integer, ByVal IDPP As Integer) As Integer
            Dim newID As Integer = Database.NewID("PERSONALISTIKA_OdmenyPokuty")
            ' This UPDATE changes nothing unless a row with newID already exists, so it relies on
            ' NewID having created that row. A new record starts active and unlocked, with Zrusil
            ' set to -1 until Update_Zrusil writes a user ID.
            Dim adp As New SqlDataAdapter("UPDATE PERSONALISTIKA_OdmenyPokuty SET ID_Zamestnanec = " & ID_Zamestnanec & ", " & _
                                          "ID_PracovniPomer = " & IDPP & ", Aktivni = 1, Zrusil = -1, Zamknuto = 0 " & _
                                          "WHERE ID = " & newID, Database.Connection)
            adp.SelectCommand.ExecuteNonQuery()
            Database.Close(adp)

            ' newID is returned even if the UPDATE matched no rows, because the ExecuteNonQuery
            ' count is not checked.
            Return newID
        End Function
    End Class

End Namespace
