Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Skupina
    ''' <summary>Poznamka ke skupine (SKLAD_Produkty.Poznamka), jak ji ukazuje seznam produktu kontaktniho centra (016).</summary>
    Public Shared ReadOnly Property Poznamka(ByVal IDSkupina As Integer) As String
        Get
            Return Hodnota("isnull(Poznamka,'')", IDSkupina) & ""
        End Get
    End Property

    ''' <summary>Priorita skupiny (SKLAD_Produkty.Priorita), nezadana 0.</summary>
    Public Shared ReadOnly Property BrandPriority(ByVal IDSkupina As Integer) As Integer
        Get
            Return CInt(Val(Hodnota("isnull(Priorita,0)", IDSkupina) & ""))
        End Get
    End Property

    ''' <summary>Skupina ma obrazky (SKLAD_Produkty.Have_Image = 1).</summary>
    Public Shared ReadOnly Property MaObrazky(ByVal IDSkupina As Integer) As Boolean
        Get
            Return Val(Hodnota("isnull(Have_Image,0)", IDSkupina) & "") = 1
        End Get
    End Property

    ''' <summary>Skupina ma rozklad na dily (CROSS_Rozklady vlastni karty, ID_Typ_Celek 1).</summary>
    Public Shared ReadOnly Property MaRozklad(ByVal IDSkupina As Integer) As Boolean
        Get
            Return Val(NETCore.Database.Scalar("SELECT count(*) FROM CROSS_Rozklady WHERE ID_Celek=@ID AND ID_Typ_Celek=1", "@ID", IDSkupina) & "") > 0
        End Get
    End Property
End Class
End Namespace
