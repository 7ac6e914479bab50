' Changes single columns of PERSONALISTIKA_SrazkyZeMzdy rows by ID and sets up new rows for an
' employee and employment. Each method builds its SQL text by joining values into a string. It
' runs that text through the adapter's SelectCommand on NETCore.Database.Connection with
' ExecuteNonQuery, then passes the adapter to NETCore.Database.Close.
Imports Core
Imports System.Data.SqlClient

Namespace Zamestnanci

Public Class cls_Srazky

    ''' <summary>
    ''' Zmnění hodntu sloupku na vybrané state hodnotu
    ''' </summary>
    ''' <param name="ID">ID sražky</param>
    ''' <param name="State">Boolean hodnota</param>
    Public Shared Sub Update_Aktivni(ByVal ID As Integer, ByVal State As Boolean)

        ' CByte(State) turns True into 255 and False into 0, so ID 7 with True gives "SET Aktivni
        ' = 255 WHERE ID = 7".
        Dim SQL_Su As New SqlDataAdapter("UPDATE PERSONALISTIKA_SrazkyZeMzdy SET Aktivni = " & CByte(State) & " WHERE ID = " & ID, NETCore.Database.Connection)
        SQL_Su.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SQL_Su)

    End Sub

    Public Shared Sub Update_Zamknuto(ByVal ID As Integer, ByVal State As Boolean)

        Dim SQL_Su As New SqlDataAdapter("UPDATE PERSONALISTIKA_SrazkyZeMzdy SET Zamknuto = " & CByte(State) & " WHERE ID = " & ID, NETCore.Database.Connection)
        SQL_Su.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SQL_Su)

    End Sub

    Public Shared Sub Update_Zavedeno(ByVal ID As Integer)

        ' The date comes from the database server's GETDATE(), not from the client's clock.
        Dim SQL_Su As New SqlDataAdapter("UPDATE PERSONALISTIKA_SrazkyZeMzdy SET DatumZavedeni = GETDATE() WHERE ID = " & ID, NETCore.Database.Connection)
        SQL_Su.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SQL_Su)

    End Sub


    Public Shared Sub Update_Zapsal(ByVal ID As Integer)

        ' Stores the ID of the user held in CurrentConnection.mdCurrent at the moment of the call.
        Dim SQL_Su As New SqlDataAdapter("UPDATE PERSONALISTIKA_SrazkyZeMzdy SET Zapsal = " & CurrentConnection.mdCurrent.User.ID & " WHERE ID = " & ID, NETCore.Database.Connection)
        SQL_Su.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SQL_Su)

    End Sub

    Public Shared Sub Update_Zrusil(ByVal ID As Integer)

        ' Zrusil holds a user ID, and CreateNewSrazka starts it at -1.
        Dim SQL_Su As New SqlDataAdapter("UPDATE PERSONALISTIKA_SrazkyZeMzdy SET Zrusil = " & CurrentConnection.mdCurrent.User.ID & " WHERE ID = " & ID, NETCore.Database.Connection)
        SQL_Su.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SQL_Su)

    End Sub

    Public Shared Function CreateNewSrazka(ByVal ID_Zamestnanec As Integer, ByVal IDPP As Integer) As Integer
        ' NewID supplies the ID for the new row, and the UPDATE below only changes a row that
        ' already carries that ID.
        Dim NewID As Integer = NETCore.Database.NewID("PERSONALISTIKA_SrazkyZeMzdy")

        ' A new row starts active, unlocked and with Zrusil = -1. This statement sets neither
        ' DatumZavedeni nor Zapsal.
        Dim SQL_Su As New SqlDataAdapter("UPDATE PERSONALISTIKA_SrazkyZeMzdy SET ID_Zamestnanec = " & ID_Zamestnanec & ", ID_PracovniPomer = " & IDPP & ", Aktivni = 1, Zrusil = -1, Zamknuto = 0 WHERE ID = " & NewID, NETCore.Database.Connection)
        SQL_Su.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SQL_Su)

        ' The caller gets the ID that the Update_ methods take.
        Return NewID
    End Function
End Class

End Namespace
