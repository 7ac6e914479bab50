Imports System.Data.SqlClient
Namespace NETCore.IOS
''' <summary>
''' Parovani ceniku dodavatele s nasimi produkty (tvorba minicrossu, 008 frmIOS a frmCreateMinicross).
''' Pro kazdou polozku ceniku (SYSTEM_Kontakty_Cenik) bez zaznamu minicrossu urci vyrobce podle pravidel
''' vyrobcu dodavatele (IOS_PravidlaVyrobcu), kod upravi o orezani pravidla a o parovaci pravidla vyrobce
''' (IOS_PravidlaParovaci) a hleda skupinu produktu s timto kodem a znackou vyrobce (TECDOC_Brands.Name).
''' Nalezenou zapise do minicrossu (SYSTEM_Kontakty_Cross), ostatni do nesparovanych (IOS_Nesparovano).
''' </summary>
Public Class IOS

    ''' <summary>Pravidla vyrobcu (IOS_PravidlaVyrobcu.Typ je pismeno p, i, v, w, z).</summary>
    Public Enum PravidlaVyrobcu
        ''' <summary>Objednaci kod zacina prefixem pravidla.</summary>
        p = 1
        ''' <summary>Individualni: objednaci kod (a prefix nebo znacka) pravidla.</summary>
        i = 2
        ''' <summary>Znacka polozky ceniku je znacka pravidla.</summary>
        v = 3
        ''' <summary>Prefix polozky ceniku je prefix pravidla.</summary>
        w = 4
        ''' <summary>Koncovy vyrobce: plati, neurci-li vyrobce jine pravidlo.</summary>
        z = 5
    End Enum

    ''' <summary>Parovaci pravidla (IOS_PravidlaParovaci.Typ i, s, d): Vzor kodu se prelozi na Preklad.</summary>
    Public Enum PravidlaParovaci
        ''' <summary>Cely kod roven vzoru.</summary>
        Individualni = 1
        ''' <summary>Vzor kdekoli v kodu.</summary>
        Skupinove = 2
        ''' <summary>Vzor kdekoli v kodu, pravidlo dodavatele.</summary>
        DleDodavatele = 3
    End Enum

    Public Event OnStart()
    Public Event OnFinish()
    Public Event OnCheckCancel(ByRef Cancel As Boolean)
    Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    Public Event OnProtocolAdd(ByVal Text As String)

    Private ReadOnly iIDDodavatel As Integer

    Public Sub New(ByVal IDDodavatel As Integer)
        iIDDodavatel = IDDodavatel
    End Sub

    Private Structure Pravidlo
        Public Typ As String
        Public Prefix As String
        Public Znacka As String
        Public Kod As String
        Public IDVyrobce As Integer
        Public Odrezat As String
        Public OdrezatZa As String
        Public Vzor As String
        Public Preklad As String
    End Structure

    ''' <summary>
    ''' Sparuje cenik dodavatele IDDodavatel; s VsechnyPolozky i polozky, ktere uz minicross maji (jejich
    ''' zaznam se nahradi). Vraci pocet sparovanych polozek.
    ''' </summary>
    Public Function RunCreateMinicrossProces(ByVal IDDodavatel As Integer, ByVal VsechnyPolozky As Boolean) As Integer
        RaiseEvent OnStart()
        Dim Cancel As Boolean = False
        RaiseEvent OnProgress(5, 1, "Načtení pravidel", 0, 0, "")
        Dim Vyrobci As List(Of Pravidlo) = Nacti("SELECT Typ, Prefix, Znacka, Cizi_Kod as Kod, ID_Vyrobce, Odrezat, OdrezatZa, '' as Vzor, '' as Preklad FROM IOS_PravidlaVyrobcu WHERE ID_Kontakt=@ID", IDDodavatel)
        Dim Parovaci As List(Of Pravidlo) = Nacti("SELECT Typ, '' as Prefix, '' as Znacka, '' as Kod, ID_Vyrobce, '' as Odrezat, '' as OdrezatZa, Vzor, Preklad FROM IOS_PravidlaParovaci WHERE ID_Kontakt=@ID", IDDodavatel)

        RaiseEvent OnProgress(5, 2, "Načtení ceníku", 0, 0, "")
        Dim Cenik As New DataTable
        Using da As New SqlDataAdapter("SELECT C.Cizi_Kod, C.Znacka, C.Prefix, C.Cizi_Nazev FROM SYSTEM_Kontakty_Cenik C WHERE C.ID_Kontakt=@ID AND (@Vsechny=1 OR NOT EXISTS " &
                                       "(SELECT X.ID FROM SYSTEM_Kontakty_Cross X WHERE X.ID_Kontakt=C.ID_Kontakt AND X.Cizi_Kod=C.Cizi_Kod AND isnull(X.Znacka,'')=isnull(C.Znacka,'') AND isnull(X.Prefix,'')=isnull(C.Prefix,'')))", Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@ID", IDDodavatel)
            da.SelectCommand.Parameters.AddWithValue("@Vsechny", If(VsechnyPolozky, 1, 0))
            da.Fill(Cenik)
            Database.Close(da.SelectCommand)
        End Using
        Provest("DELETE FROM IOS_Nesparovano WHERE ID_Kontakt=@ID", IDDodavatel)

        RaiseEvent OnProgress(5, 3, "Párování", Cenik.Rows.Count, 0, "")
        Dim Sparovano As Integer = 0
        For n As Integer = 0 To Cenik.Rows.Count - 1
            RaiseEvent OnCheckCancel(Cancel)
            If Cancel Then
                RaiseEvent OnProtocolAdd("Přerušeno." & vbCrLf)
                Exit For
            End If
            Dim r As DataRow = Cenik.Rows(n)
            Dim Kod As String = Trim(r("Cizi_Kod") & ""), Znacka As String = Trim(r("Znacka") & ""), Prefix As String = Trim(r("Prefix") & "")
            Dim Upraveny As String = Kod
            Dim IDVyrobce As Integer = Vyrobce(Vyrobci, Kod, Znacka, Prefix, Upraveny)
            If IDVyrobce > 0 Then Upraveny = Preloz(Parovaci, IDVyrobce, Upraveny)
            Dim IDSkupina As Integer = If(IDVyrobce > 0, Skupina(Upraveny, IDVyrobce), -1)
            If IDSkupina > 0 Then
                Provest("DELETE FROM SYSTEM_Kontakty_Cross WHERE ID_Kontakt=@ID AND Cizi_Kod=@Kod AND isnull(Znacka,'')=@Znacka AND isnull(Prefix,'')=@Prefix; " &
                        "INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod, Cizi_Nazev, Znacka, Prefix, IDUserCreated, DateCreated) VALUES (@ID, @Skupina, @Kod, @Nazev, @Znacka, @Prefix, @User, getdate())",
                        IDDodavatel, Kod, Znacka, Prefix, IDSkupina, r("Cizi_Nazev") & "", CurrentConnection.mdCurrent.User.ID)
                Sparovano += 1
            Else
                Provest("INSERT INTO IOS_Nesparovano (ID_Kontakt, ID_Vyrobce, Cizi_Kod, Prefix, Znacka, Cizi_Kod_Upraveny, Cizi_Nazev) VALUES (@ID, @Vyrobce, @Kod, @Prefix, @Znacka, @Upraveny, @Nazev)",
                        IDDodavatel, Kod, Znacka, Prefix, -1, r("Cizi_Nazev") & "", 0, IDVyrobce, Upraveny)
            End If
            RaiseEvent OnProgress(5, 4, "Párování", Cenik.Rows.Count, n + 1, Kod)
        Next
        RaiseEvent OnProtocolAdd("Spárováno: " & Sparovano & " z " & Cenik.Rows.Count & vbCrLf)
        RaiseEvent OnProgress(5, 5, "Hotovo", Cenik.Rows.Count, Cenik.Rows.Count, "")
        RaiseEvent OnFinish()
        Return Sparovano
    End Function

    ''' <summary>
    ''' Vyrobce polozky podle pravidel (i pred p, v, w a koncovym z); -1, kdyz zadne neplati. Upraveny je kod
    ''' po orezani pravidla (Odrezat znaku na zacatku, OdrezatZa znaku na konci; cisla, jak je zadava davkovy import).
    ''' </summary>
    Private Shared Function Vyrobce(ByVal Pravidla As List(Of Pravidlo), ByVal Kod As String, ByVal Znacka As String, ByVal Prefix As String, ByRef Upraveny As String) As Integer
        For Each Typ As String In {"i", "p", "v", "w", "z"}
            For Each p As Pravidlo In Pravidla
                If p.Typ <> Typ Then Continue For
                Dim Plati As Boolean
                Select Case Typ
                    Case "i" : Plati = String.Equals(p.Kod, Kod, StringComparison.OrdinalIgnoreCase) AndAlso (p.Prefix = "" OrElse p.Prefix = Prefix) AndAlso (p.Znacka = "" OrElse String.Equals(p.Znacka, Znacka, StringComparison.OrdinalIgnoreCase))
                    Case "p" : Plati = p.Prefix <> "" AndAlso Kod.StartsWith(p.Prefix, StringComparison.OrdinalIgnoreCase)
                    Case "v" : Plati = String.Equals(p.Znacka, Znacka, StringComparison.OrdinalIgnoreCase)
                    Case "w" : Plati = p.Prefix = Prefix
                    Case Else : Plati = True
                End Select
                If Not Plati Then Continue For
                Upraveny = Kod
                Dim Pred As Integer = CInt(Val(p.Odrezat)), Za As Integer = CInt(Val(p.OdrezatZa))
                If Pred > 0 Then Upraveny = If(Pred < Upraveny.Length, Upraveny.Substring(Pred), "")
                If Za > 0 Then Upraveny = If(Za < Upraveny.Length, Upraveny.Substring(0, Upraveny.Length - Za), "")
                Return p.IDVyrobce
            Next
        Next
        Return -1
    End Function

    ''' <summary>Kod po parovacich pravidlech vyrobce IDVyrobce: individualni (cely kod), pak ostatni (cast kodu).</summary>
    Private Shared Function Preloz(ByVal Pravidla As List(Of Pravidlo), ByVal IDVyrobce As Integer, ByVal Kod As String) As String
        For Each p As Pravidlo In Pravidla
            If p.IDVyrobce = IDVyrobce AndAlso p.Typ = "i" AndAlso String.Equals(p.Vzor, Kod, StringComparison.OrdinalIgnoreCase) Then Return p.Preklad
        Next
        For Each p As Pravidlo In Pravidla
            If p.IDVyrobce = IDVyrobce AndAlso p.Typ <> "i" AndAlso p.Vzor <> "" Then Kod = Replace(Kod, p.Vzor, p.Preklad, , , CompareMethod.Text)
        Next
        Return Kod
    End Function

    ''' <summary>Skupina produktu s kodem Kod a znackou vyrobce IDVyrobce; -1, kdyz neni.</summary>
    Private Shared Function Skupina(ByVal Kod As String, ByVal IDVyrobce As Integer) As Integer
        Return Database.ScalarID("SELECT min(P.ID) FROM SKLAD_Produkty P JOIN TECDOC_Brands B ON B.Name=P.TecDoc_BrandName WHERE B.TecDoc_ID=@Vyrobce AND P.Kod_Zbozi=@Kod AND isnull(P.ID_Parent,0)<=0", "@Vyrobce", IDVyrobce, "@Kod", Kod)
    End Function

    Private Shared Function Nacti(ByVal Sql As String, ByVal IDDodavatel As Integer) As List(Of Pravidlo)
        Dim l As New List(Of Pravidlo)
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDDodavatel)
            rd = cm.ExecuteReader
            While rd.Read
                l.Add(New Pravidlo With {.Typ = LCase(Trim(rd("Typ") & "")), .Prefix = Trim(rd("Prefix") & ""), .Znacka = Trim(rd("Znacka") & ""), .Kod = Trim(rd("Kod") & ""),
                      .IDVyrobce = CInt(Val(rd("ID_Vyrobce") & "")), .Odrezat = Trim(rd("Odrezat") & ""), .OdrezatZa = Trim(rd("OdrezatZa") & ""), .Vzor = Trim(rd("Vzor") & ""), .Preklad = Trim(rd("Preklad") & "")})
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return l
    End Function

    ''' <summary>Provede prikaz s parametry @ID, @Kod, @Znacka, @Prefix, @Skupina, @Nazev, @User, @Vyrobce, @Upraveny (v tomto poradi).</summary>
    Private Shared Sub Provest(ByVal Sql As String, ByVal ParamArray Hodnoty() As Object)
        Dim Jmena() As String = {"@ID", "@Kod", "@Znacka", "@Prefix", "@Skupina", "@Nazev", "@User", "@Vyrobce", "@Upraveny"}
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Try
            For i As Integer = 0 To Hodnoty.Length - 1
                cm.Parameters.AddWithValue(Jmena(i), Hodnoty(i))
            Next
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
