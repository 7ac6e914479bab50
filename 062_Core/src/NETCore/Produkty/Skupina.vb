Namespace NETCore.Produkty
''' <summary>
''' Skupiny zbozi (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Skupina (038).
''' </summary>
Public Class Skupina
    Inherits Core.[Shared].NETCore.Produkty.Skupina

    Private Shared iInterface As IxlezaInterface_Skupiny = Nothing

    ''' <summary>Karta skupiny (022 PCLSkupiny), kterou pri startu preda MapClasses.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Skupiny)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Skupiny
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Kod skupiny v katalogu TecDoc (SKLAD_Produkty.TecDoc_Kod_Pair).</summary>
    Public Shared ReadOnly Property KodSkupinyTecDoc(ByVal IDSkupina As Integer) As String
        Get
            Return Trim(Hodnota("TecDoc_Kod_Pair", IDSkupina) & "")
        End Get
    End Property

    ''' <summary>Znacka skupiny v katalogu TecDoc (SKLAD_Produkty.TecDoc_BrandID); bez znacky -1.</summary>
    Public Shared ReadOnly Property TecDocBrandID(ByVal IDSkupina As Integer) As Integer
        Get
            Dim V = Hodnota("TecDoc_BrandID", IDSkupina)
            Return If(V Is Nothing OrElse IsDBNull(V), -1, CInt(V))
        End Get
    End Property

    ''' <summary>Sazba DPH skupiny pro partnera (partner bez vlastni sazby ma sazbu skupiny).</summary>
    Public Overloads Shared ReadOnly Property DPHSazba(ByVal IDSkupina As Integer, ByVal IDPartner As Integer) As Accounting.VAT.SazbaDPH
        Get
            Dim S = Core.[Shared].NETCore.Produkty.Skupina.DPHSazba(IDSkupina)
            Return New Accounting.VAT.SazbaDPH With {.IDSazba = S.IDSazba, .Sazba = S.Sazba}
        End Get
    End Property

    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal IDSkupina As Integer) As Object
        Dim Cmd As New SqlCommand("SELECT " & Sloupec & " FROM SKLAD_Produkty WITH (NOLOCK) WHERE ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", IDSkupina)
            Return Cmd.ExecuteScalar
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function
End Class
End Namespace
