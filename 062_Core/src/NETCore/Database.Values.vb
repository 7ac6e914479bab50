Imports System.Data.SqlClient
Namespace NETCore
Partial Public Class Database

    ''' <summary>Jedna hodnota sloupce Sloupec radku ID tabulky Tabulka (sloupec jmenuje volajici kod).</summary>
    Public Class Values
        ''' <summary>Tabulky, jejichz jednotlive hodnoty cte a zapisuje Values.</summary>
        Public Enum Table
            ''' <summary>Skladove doklady (DOKLADY_Prijemky): prijemky a vydejky.</summary>
            Prijemky = 1
        End Enum

        Friend Shared Function Nazev(ByVal Tabulka As Table) As String
            Select Case Tabulka
                Case Table.Prijemky
                    Return "DOKLADY_Prijemky"
            End Select
            Throw New ArgumentException("Tabulka " & CInt(Tabulka))
        End Function

        ''' <summary>Cele cislo; bez hodnoty Vychozi. S NullPriVychozi se hodnota Vychozi zapise jako NULL.</summary>
        Public Shared Property DBValue_Integer(ByVal ID As Integer, ByVal Tabulka As Table, ByVal Sloupec As String, ByVal Vychozi As Integer, Optional ByVal NullPriVychozi As Boolean = False) As Integer
            Get
                Dim v As Object = Cist(ID, Tabulka, Sloupec)
                Return If(v Is Nothing OrElse IsDBNull(v), Vychozi, CInt(v))
            End Get
            Set(ByVal value As Integer)
                Zapsat(ID, Tabulka, Sloupec, If(NullPriVychozi AndAlso value = Vychozi, DBNull.Value, CObj(value)))
            End Set
        End Property

        ''' <summary>Desetinne cislo; bez hodnoty Vychozi. Zapsat lze cislo i text cisla s teckou (Database.cSQLnum).</summary>
        Public Shared Property DBValue_Double(ByVal ID As Integer, ByVal Tabulka As Table, ByVal Sloupec As String, ByVal Vychozi As Double) As Object
            Get
                Dim v As Object = Cist(ID, Tabulka, Sloupec)
                Return If(v Is Nothing OrElse IsDBNull(v), Vychozi, CDbl(v))
            End Get
            Set(ByVal value As Object)
                Zapsat(ID, Tabulka, Sloupec, If(TypeOf value Is String, Val(value), CDbl(value)))
            End Set
        End Property

        Private Shared Function Cist(ByVal ID As Integer, ByVal Tabulka As Table, ByVal Sloupec As String) As Object
            Return Database.Scalar("SELECT " & Sloupec & " FROM " & Nazev(Tabulka) & " WHERE ID=@ID", "@ID", ID)
        End Function

        Private Shared Sub Zapsat(ByVal ID As Integer, ByVal Tabulka As Table, ByVal Sloupec As String, ByVal Hodnota As Object)
            Database.Execute("UPDATE " & Nazev(Tabulka) & " SET " & Sloupec & "=@H WHERE ID=@ID", "@H", Hodnota, "@ID", ID)
        End Sub
    End Class
End Class
End Namespace
