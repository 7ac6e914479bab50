Imports System.Data.SqlClient
Namespace NETCore.Manager
''' <summary>Kosik zakaznika (SKLAD_Kosik): cleny, ktere vola prehled rezervaci (008 Frm_Rezervace).</summary>
Public Class Kosik

    Private Shared Sub Prikaz(ByVal SQL As String, ByVal ID As Integer)
        Database.Execute(SQL, "@ID", ID)
    End Sub

    ''' <summary>Presune odlozenou polozku ID do dnesniho kosiku zakaznika (dnesni datum, bezna polozka).</summary>
    Public Shared Sub PresunoutNaDnes(ByVal ID As Integer)
        Prikaz("UPDATE SKLAD_Kosik SET Datum=getdate(), OzveSe=0 WHERE ID=@ID", ID)
    End Sub

    ''' <summary>Odstrani polozku kosiku ID (IS_Deleted).</summary>
    Public Shared Sub Delete(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer)
        Prikaz("UPDATE SKLAD_Kosik SET IS_Deleted=1 WHERE ID=@ID", ID)
    End Sub
End Class
End Namespace
