Namespace NETCore.Objednavky.Odberatele
''' <summary>Polozky objednavek odberatelu (OBJEDNAVKY_Polozky; u distribuovanych objednavek OBJEDNAVKY_Polozky_Distributors).</summary>
Public Class Polozka

    ''' <summary>
    ''' Smaze polozku. Bez Vynutit se polozka, z niz uz bylo neco dodano, nesmaze (vraci False).
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Vynutit As Boolean, ByVal DistributedOrder As Boolean) As Boolean
        Dim Tabulka As String = If(DistributedOrder, "OBJEDNAVKY_Polozky_Distributors", "OBJEDNAVKY_Polozky")
        If Not Vynutit AndAlso Mnozstvi(ID, "Mnozstvi_Dodano", Tabulka) > 0 Then Return False
        Database.Execute("DELETE FROM " & Tabulka & " WHERE ID=@ID", "@ID", ID)
        Return True
    End Function

    ''' <summary>Objednane mnozstvi polozky (OBJEDNAVKY_Polozky.Mnozstvi).</summary>
    Public Shared ReadOnly Property MJPozadavek(ByVal ID As Integer) As Double
        Get
            Return Mnozstvi(ID, "Mnozstvi", "OBJEDNAVKY_Polozky")
        End Get
    End Property

    ''' <summary>Dodane mnozstvi polozky (OBJEDNAVKY_Polozky.Mnozstvi_Dodano).</summary>
    Public Shared ReadOnly Property MJDodano(ByVal ID As Integer) As Double
        Get
            Return Mnozstvi(ID, "Mnozstvi_Dodano", "OBJEDNAVKY_Polozky")
        End Get
    End Property

    ''' <summary>Zrusene mnozstvi polozky (OBJEDNAVKY_Polozky.Mnozstvi_Zruseno); nastaveni je prepise.</summary>
    Public Shared Property MJZruseno(ByVal ID As Integer) As Double
        Get
            Return Mnozstvi(ID, "Mnozstvi_Zruseno", "OBJEDNAVKY_Polozky")
        End Get
        Set(ByVal value As Double)
            Database.Execute("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Zruseno=@H WHERE ID=@ID", "@H", value, "@ID", ID)
        End Set
    End Property

    Private Shared Function Mnozstvi(ByVal ID As Integer, ByVal Sloupec As String, ByVal Tabulka As String) As Double
        Return Database.cSysnum(Database.Scalar("SELECT isnull(" & Sloupec & ",0) FROM " & Tabulka & " WHERE ID=@ID", "@ID", ID) & "")
    End Function

    ''' <summary>Pricte Mnozstvi k dodanemu mnozstvi polozky (OBJEDNAVKY_Polozky.Mnozstvi_Dodano).</summary>
    Public Shared Sub AddMJDodano(ByVal ID As Integer, ByVal Mnozstvi As Double)
        Database.Execute("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=isnull(Mnozstvi_Dodano,0)+@H WHERE ID=@ID", "@H", Mnozstvi, "@ID", ID)
    End Sub
End Class
End Namespace
