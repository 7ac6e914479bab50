Namespace NETCore.Prevodniky
''' <summary>
''' Cross reference: OE cisla vyrobcu (CROSS_Oem), jejich vyrobci (CROSS_Vyrobci) a spojeni se
''' skupinami zbozi (CROSS_Connection). Drzi rozhrani, ktere pri startu preda MapClasses (SetNew).
''' </summary>
Public Class Cross
    Private Shared iInterface As IxlezaInterface_Cross = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Cross)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Cross
        Get
            Return iInterface
        End Get
    End Property

    Private Shared Function Scalar(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
        Return Database.Hodnota(Sql, Database.Poradi("@p", Values))
    End Function

    ''' <summary>
    ''' ID OE cisla daneho vyrobce (podle nazvu), nebo -1.
    ''' </summary>
    Public Shared Function GetID(ByVal Cislo As String, ByVal Vyrobce As String) As Integer
        Dim o As Object = Scalar("SELECT TOP 1 CROSS_Oem.ID FROM CROSS_Oem INNER JOIN CROSS_Vyrobci ON CROSS_Oem.ID_Vyrobce=CROSS_Vyrobci.ID WHERE CROSS_Oem.OEM_Cislo=@p0 AND CROSS_Vyrobci.Nazev=@p1 ORDER BY CROSS_Oem.ID", Trim(Cislo & ""), Trim(Vyrobce & ""))
        If o Is Nothing Then Return -1
        Return CInt(o)
    End Function

    ''' <summary>
    ''' ID vyrobce podle nazvu; chybejiciho vyrobce zalozi.
    ''' </summary>
    Private Shared Function GetIDVyrobce(ByVal Vyrobce As String) As Integer
        Dim o As Object = Scalar("SELECT TOP 1 ID FROM CROSS_Vyrobci WHERE Nazev=@p0 ORDER BY ID", Trim(Vyrobce & ""))
        If o IsNot Nothing Then Return CInt(o)
        Return CInt(Scalar("INSERT INTO CROSS_Vyrobci (Nazev, ID_Typ) VALUES (@p0, 2) SELECT SCOPE_IDENTITY()", Trim(Vyrobce & "")))
    End Function

    ''' <summary>
    ''' Zalozi OE cislo vyrobce (vyrobce chybi-li, zalozi take) v relaci importu a vrati jeho ID.
    ''' </summary>
    Public Shared Function Create(ByVal Cislo As String, ByVal Vyrobce As String, ByVal Nazev As String, ByVal IDImport As Integer) As Integer
        Cislo = Trim(Cislo & "")
        If Cislo.Length = 0 Then Return -1
        Dim IDVyrobce As Integer = GetIDVyrobce(Vyrobce)
        Return CInt(Scalar("INSERT INTO CROSS_Oem (OEM_Cislo, OEM_Cislo_EX1, ID_Vyrobce, Nazev_2, ID_Import) VALUES (@p0, @p1, @p2, @p3, @p4) SELECT SCOPE_IDENTITY()", Cislo, Utils.UtilsString.Normalize(Cislo), IDVyrobce, Trim(Nazev & ""), IDImport))
    End Function

    ''' <summary>
    ''' Nazev OE cisla (CROSS_Oem.Nazev_2).
    ''' </summary>
    Public Shared Property Nazev(ByVal IDCross As Integer) As String
        Get
            Return Scalar("SELECT Nazev_2 FROM CROSS_Oem WHERE ID=@p0", IDCross) & ""
        End Get
        Set(ByVal value As String)
            Scalar("UPDATE CROSS_Oem SET Nazev_2=@p0 WHERE ID=@p1", Trim(value & ""), IDCross)
        End Set
    End Property

    ''' <summary>
    ''' Spoji OE cislo se skupinou zbozi, pokud spojeni jeste neni, a vrati ID spojeni.
    ''' </summary>
    Public Shared Function CreateConnection(ByVal IDCross As Integer, ByVal IDSkupina As Integer, ByVal IDImport As Integer) As Integer
        Dim o As Object = Scalar("SELECT TOP 1 ID FROM CROSS_Connection WHERE ID_Oem=@p0 AND ID_Produkt=@p1 ORDER BY ID", IDCross, IDSkupina)
        If o IsNot Nothing Then Return CInt(o)
        Return CInt(Scalar("INSERT INTO CROSS_Connection (ID_Oem, ID_Produkt, ID_Import) VALUES (@p0, @p1, @p2) SELECT SCOPE_IDENTITY()", IDCross, IDSkupina, IDImport))
    End Function

    ''' <summary>
    ''' Nazev vyrobce (CROSS_Vyrobci), prazdny pro nezname ID.
    ''' </summary>
    Public Shared Function NazevVyrobce(ByVal IDVyrobce As Integer) As String
        Return Trim(Scalar("SELECT Nazev FROM CROSS_Vyrobci WHERE ID=@p0", IDVyrobce) & "")
    End Function

    ''' <summary>
    ''' Slouci kartu OE IDZdroj do karty IDCil: spojeni a rozklady prejdou na cil, zdroj se smaze.
    ''' </summary>
    Public Shared Sub SloucitKarty(ByVal IDZdroj As Integer, ByVal IDCil As Integer)
        If IDZdroj = IDCil Then Exit Sub
        Scalar("UPDATE CROSS_Connection SET ID_Oem=@p0 WHERE ID_Oem=@p1", IDCil, IDZdroj)
        Scalar("UPDATE CROSS_Rozklady SET ID_Celek=@p0 WHERE ID_Celek=@p1 AND ID_Typ_Celek=2", IDCil, IDZdroj)
        Scalar("UPDATE CROSS_Rozklady SET ID_Dil=@p0 WHERE ID_Dil=@p1 AND ID_Typ_Dil=2", IDCil, IDZdroj)
        Scalar("DELETE FROM CROSS_Oem WHERE ID=@p0", IDZdroj)
    End Sub

    ''' <summary>
    ''' Vyrobce OE cisla (CROSS_Oem.ID_Vyrobce).
    ''' </summary>
    Public Shared Property IDVyrobce(ByVal IDCross As Integer) As Integer
        Get
            Dim o As Object = Scalar("SELECT ID_Vyrobce FROM CROSS_Oem WHERE ID=@p0", IDCross)
            Return If(o Is Nothing, -1, CInt(o))
        End Get
        Set(ByVal value As Integer)
            Scalar("UPDATE CROSS_Oem SET ID_Vyrobce=@p0 WHERE ID=@p1", value, IDCross)
        End Set
    End Property

    ''' <summary>
    ''' Smaze vyrobce (CROSS_Vyrobci).
    ''' </summary>
    Public Shared Sub OdstranitVyrobce(ByVal IDVyrobce As Integer)
        Scalar("DELETE FROM CROSS_Vyrobci WHERE ID=@p0", IDVyrobce)
    End Sub

    ''' <summary>
    ''' Smaze spojeni OE cisla se skupinou (CROSS_Connection). Vraci True, kdyz bylo smazano.
    ''' </summary>
    Public Shared Function DeleteConnection(ByVal IDConnection As Integer) As Boolean
        Return Database.Execute("DELETE FROM CROSS_Connection WHERE ID=@ID", "@ID", IDConnection) > 0
    End Function

    ''' <summary>
    ''' Smaze OE cislo s jeho spojenimi a vlastnostmi.
    ''' </summary>
    Public Shared Sub Delete(ByVal IDCross As Integer)
        Scalar("DELETE FROM CROSS_Connection WHERE ID_Oem=@p0", IDCross)
        Scalar("DELETE FROM CROSS_Vlastnosti WHERE ID_Produkt_Typ=2 AND ID_Produkt=@p0", IDCross)
        Scalar("DELETE FROM CROSS_Oem WHERE ID=@p0", IDCross)
    End Sub

End Class
End Namespace
