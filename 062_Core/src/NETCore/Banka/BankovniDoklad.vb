' Holds the bank-document interface that is set once at startup, and deletes single bank statement
' items by ID.
Imports System.Data.SqlClient

Namespace NETCore.Banka
''' <summary>
''' Bankovni doklady z jinych casti: drzi rozhrani casti Banka, ktere program pri startu preda.
''' </summary>
Public Class BankovniDoklad

    ''' <summary>
    ''' Shared across the whole process. It stays Nothing, and GetInterface returns Nothing, until
    ''' SetNew is called.
    ''' </summary>
    Private Shared iInterface As IxlezaInterface_BankovniDoklad = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_BankovniDoklad)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_BankovniDoklad
        Get
            Return iInterface
        End Get
    End Property

    Public Shared Sub Delete(ByVal ID As Integer)
        Using cn As SqlConnection = Database.Connection
            ' An ID that matches no row deletes nothing and raises no error.
            Dim cm As New SqlCommand("DELETE FROM BANKA_Vypisy_Polozky WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub
End Class
End Namespace
