' Looks up a warehouse's label by ID: Name calls the two-argument Name without the number, and
' Number returns the trimmed Number column.
Namespace NETCore.Warehouse
Partial Public Class Sklady
    ''' <summary>Nazev skladu (bez cisla).</summary>
    Public Shared ReadOnly Property Name(ByVal ID As Integer) As String
        Get
            Return Name(ID, False)
        End Get
    End Property

    ''' <summary>Cislo skladu (PROVOZOVNY_CIS_Sklady.Number); "" kdyz sklad neni.</summary>
    Public Shared ReadOnly Property Number(ByVal ID As Integer) As String
        Get
            ' Appending "" turns a missing row or DBNull into an empty string before Trim.
            Return Trim(Database.Scalar("SELECT Number FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", "@ID", ID) & "")
        End Get
    End Property
End Class
End Namespace
