' Reads and writes SYSTEM_Kontakty_Cross rows, each tying a supplier contact's own code, brand and
' prefix to one of our products. Most reads go through Nacti, which takes a WHERE fragment whose
' values are named @P0, @P1 and so on in argument order and turns the first row by ID into a
' MinicrossItem; most writes go through Provest with the same naming. The FindItem overloads all
' end in the five-argument version, which narrows the match by brand or prefix only when the
' supplier is set up for that, and can insert a missing row and read it back. All commands run on
' the shared Database.Connection.
Namespace NETCore.Prevodniky
''' <summary>
''' Minicross (SYSTEM_Kontakty_Cross): kod dodavatele (se znackou a prefixem) pro nas produkt.
''' </summary>
Public Class Minicross

    ''' <summary>
    ''' Result of the lookups; Valid is True only when a row was found, and with no row Nacti leaves
    ''' its IDs at -1.
    ''' </summary>
    Public Structure MinicrossItem
        Public Valid As Boolean
        Public ID As Integer
        Public IDDodavatel As Integer
        Public IDProdukt As Integer
        Public Kod As String
        Public Znacka As String
        Public Prefix As String
        ''' <summary>Cislo, pod nimz kartu vede dodavatel (jako Kod).</summary>
        Public CisloDodavatele As String
        ''' <summary>Nase polozka (produkt ID_Produkt), pod kterou se kod dodavatele zapisuje na doklady; -1, kdyz neni.</summary>
        Public IDSkupina As Integer
        ''' <summary>Kusu v baleni dodavatele (1, kdyz neni uvedeno).</summary>
        Public UnitPerPackage As Double
        ''' <summary>Nazev, pod nimz polozku vede dodavatel (Cizi_Nazev).</summary>
        Public NazevPolozkyDodavatele As String
    End Structure

    Private Shared Function Nacti(ByVal Where As String, ByVal ParamArray Hodnoty() As Object) As MinicrossItem
        Dim r As New MinicrossItem With {.ID = -1, .IDDodavatel = -1, .IDProdukt = -1, .IDSkupina = -1, .UnitPerPackage = 1}
        Dim cm As New SqlCommand("SELECT TOP 1 ID, ID_Kontakt, ID_Produkt, Cizi_Kod, Cizi_Nazev, Znacka, Prefix, UnitPerPackage FROM SYSTEM_Kontakty_Cross WHERE " & Where & " ORDER BY ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            For i As Integer = 0 To Hodnoty.Length - 1
                cm.Parameters.AddWithValue("@P" & i, Hodnoty(i))
            Next
            rd = cm.ExecuteReader
            If rd.Read Then
                r.Valid = True
                r.ID = CInt(rd("ID"))
                ' Val of the column joined with an empty string turns a NULL into 0 instead of
                ' failing the conversion.
                r.IDDodavatel = CInt(Val(rd("ID_Kontakt") & ""))
                r.IDProdukt = CInt(Val(rd("ID_Produkt") & ""))
                r.Kod = rd("Cizi_Kod") & ""
                r.NazevPolozkyDodavatele = rd("Cizi_Nazev") & ""
                r.Znacka = rd("Znacka") & ""
                r.Prefix = rd("Prefix") & ""
                ' IDSkupina repeats IDProdukt only when a product is linked; 0 or NULL becomes -1.
                r.IDSkupina = If(r.IDProdukt > 0, r.IDProdukt, -1)
                ' A missing, zero or negative stored amount keeps the default of 1 piece per
                ' package.
                If Database.cSysnum(rd("UnitPerPackage") & "") > 0 Then r.UnitPerPackage = Database.cSysnum(rd("UnitPerPackage") & "")
            End If
        Finally
            ' Reader and command are closed even when reading throws.
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

    Private Shared Sub Provest(ByVal Sql As String, ByVal ParamArray Hodnoty() As Object)
        Database.Execute(Sql, Database.Poradi("@P", Hodnoty))
    End Sub

    Public Shared Function GetItem(ByVal ID As Integer) As MinicrossItem
        Return Nacti("ID=@P0", ID)
    End Function

    ''' <summary>
    ''' Polozka dodavatele s kodem (a se znackou a prefixem, resi-li je dodavatel); s Vytvorit se
    ''' chybejici zalozi. Valid = False, kdyz neni.
    ''' </summary>
    Public Shared Function FindItem(ByVal Kod As String, ByVal IDDodavatel As Integer, ByVal Znacka As String, ByVal Prefix As String, ByVal Vytvorit As Boolean) As MinicrossItem
        ' All four values are always bound, so the brand and prefix conditions can be switched on
        ' per supplier independently. Example: a supplier with brand resolution only gets
        ' ID_Kontakt=@P0 AND Cizi_Kod=@P1 AND isnull(Znacka,'')=@P2, and @P3 stays bound but
        ' unused.
        Dim where As String = "ID_Kontakt=@P0 AND Cizi_Kod=@P1" &
            If(Partneri.Dodavatel.Dodavatel.UseBrandResolution(IDDodavatel), " AND isnull(Znacka,'')=@P2", "") &
            If(Partneri.Dodavatel.Dodavatel.UsePrefixResolution(IDDodavatel), " AND isnull(Prefix,'')=@P3", "")
        ' Nothing for brand or prefix is sent as an empty string, matching the isnull(...,'')
        ' comparison against rows stored with NULL.
        Dim r As MinicrossItem = Nacti(where, IDDodavatel, Kod, If(Znacka, ""), If(Prefix, ""))
        If r.Valid OrElse Not Vytvorit Then Return r
        ' Only supplier, code, brand, prefix and creator are written here.
        Provest("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, Cizi_Kod, Znacka, Prefix, IDUserCreated, DateCreated) VALUES (@P0, @P1, @P2, @P3, @P4, GETDATE())", IDDodavatel, Kod, If(Znacka, ""), If(Prefix, ""), CurrentConnection.mdCurrent.User.ID)
        ' Reading back with the same condition returns the inserted row together with its new ID.
        Return Nacti(where, IDDodavatel, Kod, If(Znacka, ""), If(Prefix, ""))
    End Function

    ''' <summary>
    ''' Write-only and indexed by row ID: assigning BarCode(ID) updates that single row.
    ''' </summary>
    Public Shared WriteOnly Property BarCode(ByVal ID As Integer) As String
        Set(ByVal Value As String)
            Provest("UPDATE SYSTEM_Kontakty_Cross SET BarCode=@P0 WHERE ID=@P1", Value, ID)
        End Set
    End Property

    Public Shared WriteOnly Property UnitPerPackage(ByVal ID As Integer) As Double
        Set(ByVal Value As Double)
            Provest("UPDATE SYSTEM_Kontakty_Cross SET UnitPerPackage=@P0 WHERE ID=@P1", Value, ID)
        End Set
    End Property

    ''' <summary>
    ''' Deletes one row; unlike Clear, errors reach the caller.
    ''' </summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Provest("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID=@P0", ID)
    End Sub

    ''' <summary>Smaze cely minicross dodavatele; False pri chybe.</summary>
    Public Shared Function Clear(ByVal IDDodavatel As Integer) As Boolean
        ' Errors are reported through the error handler and turned into False instead of being
        ' thrown.
        Try
            Provest("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt=@P0", IDDodavatel)
            Return True
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        End Try
    End Function

    ''' <summary>Zkopiruje polozku ID k dodavateli IDDodavatel.</summary>
    Public Shared Sub CopyItem(ByVal ID As Integer, ByVal IDDodavatel As Integer)
        ' @P0 is the source row, @P1 the target supplier and @P2 the current user; Cizi_Nazev and
        ' Cizi_Vyrobni are not copied, and a source ID with no row inserts nothing.
        Provest("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod, Znacka, Prefix, Is_True, UnitPerPackage, BarCode, IDUserCreated, DateCreated) " &
                "SELECT @P1, ID_Produkt, Cizi_Kod, Znacka, Prefix, Is_True, UnitPerPackage, BarCode, @P2, GETDATE() FROM SYSTEM_Kontakty_Cross WHERE ID=@P0", ID, IDDodavatel, CurrentConnection.mdCurrent.User.ID)
    End Sub

    ''' <summary>
    ''' Zalozi polozku minicrossu: kod, nazev a vyrobni cislo dodavatele IDDodavatel pro produkt
    ''' IDProdukt, s overenim IsTrue, znackou, prefixem a mnozstvim v baleni. Vraci jeji ID.
    ''' </summary>
    Public Shared Function Add(ByVal IDDodavatel As Integer, ByVal IDProdukt As Integer, ByVal Kod As String, ByVal Nazev As String, ByVal Vyrobni As String, ByVal IsTrue As Integer, ByVal Znacka As String, ByVal Prefix As String, ByVal UnitPerPackage As Double) As Integer
        ' The batch inserts and then selects SCOPE_IDENTITY, so ExecuteScalar yields the ID
        ' created by this same insert.
        Dim cm As New SqlCommand("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod, Cizi_Nazev, Cizi_Vyrobni, Is_True, Znacka, Prefix, UnitPerPackage, IDUserCreated, DateCreated) " &
                                 "VALUES (@P0, @P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, GETDATE()); SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            ' Joining the strings with empty text binds Nothing as an empty string; the array
            ' order fixes @P0 to @P9.
            Dim Hodnoty() As Object = {IDDodavatel, IDProdukt, Kod & "", Nazev & "", Vyrobni & "", IsTrue, Znacka & "", Prefix & "", UnitPerPackage, CurrentConnection.mdCurrent.User.ID}
            For i As Integer = 0 To Hodnoty.Length - 1
                cm.Parameters.AddWithValue("@P" & i, Hodnoty(i))
            Next
            Return CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
    End Function



    ''' <summary>
    ''' Číslo dodavatele pro skupinu (kartu) GroupID. Exact: jen platné záznamy (Is_True = 1). Bez záznamu vrátí
    ''' prázdnou položku.
    ''' </summary>
    Public Shared Function FindItemWithExactionByGroupID(ByVal GroupID As Integer, ByVal IDDodavatel As Integer, ByVal Exact As Boolean) As MinicrossItem
        ' Built empty rather than through Nacti: with no match Valid stays False, the IDs stay 0
        ' and the strings Nothing, and even a found row fills only Prefix and CisloDodavatele.
        Dim r As New MinicrossItem
        ' With @Exact 0 the Is_True test is bypassed but rows with Is_True 1 still come first,
        ' then the lowest ID; with @Exact 1 only such rows qualify. Example: rows ID 5 (Is_True 0)
        ' and ID 8 (Is_True 1) give ID 8 either way.
        Dim cmd As New SqlCommand("SELECT TOP 1 isnull(Prefix,'') AS Prefix, isnull(Cizi_Kod,'') AS Cizi_Kod FROM SYSTEM_Kontakty_Cross " &
                                  "WHERE ID_Produkt=@Skupina AND ID_Kontakt=@Dodavatel AND (@Exact = 0 OR isnull(Is_True,0) = 1) ORDER BY isnull(Is_True,0) DESC, ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@Skupina", GroupID)
        cmd.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
        cmd.Parameters.AddWithValue("@Exact", If(Exact, 1, 0))
        Dim rd As SqlDataReader = cmd.ExecuteReader
        Try
            If rd.Read Then
                r.Prefix = Trim(rd("Prefix") & "")
                r.CisloDodavatele = Trim(rd("Cizi_Kod") & "")
            End If
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try
        Return r
    End Function
    ''' <summary>Polozka dodavatele s kodem (bez znacky a prefixu), nezaklada se.</summary>
    Public Shared Function FindItem(ByVal Kod As String, ByVal IDDodavatel As Integer) As MinicrossItem
        ' Brand and prefix are sent empty, so for a supplier with brand or prefix resolution only
        ' rows without a brand or prefix can match.
        Return FindItem(Kod, IDDodavatel, "", "", False)
    End Function

    ''' <summary>Polozka dodavatele s kodem, znackou a prefixem, nezaklada se.</summary>
    Public Shared Function FindItem(ByVal Kod As String, ByVal IDDodavatel As Integer, ByVal Znacka As String, ByVal Prefix As String) As MinicrossItem
        Return FindItem(Kod, IDDodavatel, Znacka, Prefix, False)
    End Function
End Class
End Namespace
