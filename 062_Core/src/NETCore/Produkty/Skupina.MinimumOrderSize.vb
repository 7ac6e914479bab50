Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Skupina
    ''' <summary>
    ''' Nejmensi objednatelne mnozstvi skupiny (SKLAD_Produkty.MinOrderMJ); objednavka ze skladu
    ''' (016 frmObjednatZeSkladu) musi byt jeho nasobkem. Nezadane nebo 0 je 1, jako v katalogu.
    ''' </summary>
    Public Shared Property MinimumOrderSize(ByVal IDSkupina As Integer) As Double
        Get
            Dim v As Double = Database.cSysnum(Hodnota("isnull(MinOrderMJ,0)", IDSkupina) & "")
            If v <= 0 Then Return 1
            Return v
        End Get
        Set(ByVal value As Double)
            NETCore.Database.Execute("UPDATE SKLAD_Produkty SET MinOrderMJ=@Value WHERE ID=@ID", "@Value", value, "@ID", IDSkupina)
        End Set
    End Property
End Class
End Namespace
