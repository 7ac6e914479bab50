Namespace NETCore.ObchodniPripady
''' <summary>
''' Obchodni pripady: rozhrani, ktere implementuje cast ObchodniPripady (051, PCL) a ktere
''' program pri startu preda do ActiveClass.
''' </summary>
Public MustInherit Class Pripad

    ''' <summary>Implementace casti ObchodniPripady (MapClasses).</summary>
    Public Shared Property ActiveClass As Pripad

    ''' <summary>Zalozi pripad; vraci jeho ID nebo -1.</summary>
    Public MustOverride Function Add() As Integer
    ''' <summary>Zalozi pripad partnera IDPartner; vraci jeho ID nebo -1.</summary>
    Public MustOverride Function Add(ByVal IDPartner As Integer) As Object
    ''' <summary>Otevre kartu pripadu ID.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)
    ''' <summary>Seznam pripadu partnera k vyberu; vraci ID vybraneho nebo -1.</summary>
    Public MustOverride Function List(ByVal IDPartner As Integer) As Integer
    Public MustOverride Function List() As Integer

    ''' <summary>Odstrani pripad ID i jeho vazby na doklady (PRIPADY_Doklady).</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        For Each Prikaz In {"DELETE PRIPADY_Doklady WHERE ID_Pripad=@ID", "DELETE PRIPADY WHERE ID=@ID"}
            Dim cm As New SqlCommand(Prikaz, Database.Connection)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Database.Close(cm)
        Next
    End Sub

End Class
End Namespace
