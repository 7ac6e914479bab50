Namespace NETCore.Import
''' <summary>
''' Diferencni databaze importu (IMPORT_DiffDatabase): radky importovaneho souboru jedne relace,
''' ke kterym se dohleda produkt; z ni se pak plni cenik, produkty a minicross dodavatele.
''' </summary>
Public Class DifferencialDatabase

    ''' <summary>Zapise jeden radek importu do relace IDSession.</summary>
    Public Shared Sub InsertImportRow(ByVal IDSession As Integer, ByVal Skupina As String, ByVal Skupina2 As String, ByVal Vyrobce As String,
                                      ByVal Info1 As String, ByVal Info2 As String, ByVal Info3 As String, ByVal Info4 As String, ByVal Info5 As String, ByVal Info6 As String,
                                      ByVal IDProdukt As Integer, ByVal Cena As Double, ByVal Kod As String, ByVal Overeno As Boolean, ByVal Znacka As String,
                                      ByVal Nazev As String, ByVal EAN As String, ByVal Rovnocennost As Integer, ByVal Prefix As String, ByVal MinMnozstvi As Double, ByVal Poznamka As String)
        InsertImportRow(IDSession, Skupina, Skupina2, Vyrobce, Info1, Info2, Info3, Info4, Info5, Info6, IDProdukt, Cena, Kod, Overeno, Znacka, Nazev, EAN, Rovnocennost, Prefix, MinMnozstvi, Poznamka, False)
    End Sub

    ''' <summary>
    ''' Zapise jeden radek importu do relace IDSession; Info1 az Info6 jsou dalsi udaje radku (import
    ''' skupin: nazev, sortiment, podskupina, skupina, dodatecny nazev, poznamka), IDProdukt se
    ''' uchova i jako IDImport (import skupin v nem predava ID vyrobce TecDoc), Nova oznaci nove karty.
    ''' </summary>
    Public Shared Sub InsertImportRow(ByVal IDSession As Integer, ByVal Skupina As String, ByVal Skupina2 As String, ByVal Vyrobce As String,
                                      ByVal Info1 As String, ByVal Info2 As String, ByVal Info3 As String, ByVal Info4 As String, ByVal Info5 As String, ByVal Info6 As String,
                                      ByVal IDProdukt As Integer, ByVal Cena As Double, ByVal Kod As String, ByVal Overeno As Boolean, ByVal Znacka As String,
                                      ByVal Nazev As String, ByVal EAN As String, ByVal Rovnocennost As Integer, ByVal Prefix As String, ByVal MinMnozstvi As Double, ByVal Poznamka As String, ByVal Nova As Boolean)
        Dim cm As New SqlCommand("INSERT INTO IMPORT_DiffDatabase (IDSession, Skupina, Skupina2, Vyrobce, Info1, Info2, Info3, Info4, Info5, Info6, IDProdukt, IDImport, Cena, Kod, Overeno, Znacka, Nazev, EAN, Rovnocennost, Prefix, MinMnozstvi, Poznamka, Nova) " &
                                 "VALUES (@S, @Skupina, @Skupina2, @Vyrobce, @Info1, @Info2, @Info3, @Info4, @Info5, @Info6, @IDProdukt, @IDProdukt, @Cena, @Kod, @Overeno, @Znacka, @Nazev, @EAN, @Rovnocennost, @Prefix, @MinMnozstvi, @Poznamka, @Nova)", Database.Connection)
        Try
            Dim Texty As String() = {Skupina2, Info1, Info2, Info3, Info4, Info5, Info6, Poznamka}
            Dim Jmena As String() = {"@Skupina2", "@Info1", "@Info2", "@Info3", "@Info4", "@Info5", "@Info6", "@Poznamka"}
            For i As Integer = 0 To Jmena.Length - 1
                cm.Parameters.AddWithValue(Jmena(i), Texty(i) & "")
            Next
            cm.Parameters.AddWithValue("@Nova", If(Nova, 1, 0))
            cm.Parameters.AddWithValue("@S", IDSession)
            cm.Parameters.AddWithValue("@Skupina", Skupina)
            cm.Parameters.AddWithValue("@Vyrobce", Vyrobce)
            cm.Parameters.AddWithValue("@IDProdukt", IDProdukt)
            cm.Parameters.AddWithValue("@Cena", Cena)
            cm.Parameters.AddWithValue("@Kod", Kod)
            cm.Parameters.AddWithValue("@Overeno", If(Overeno, 1, 0))
            cm.Parameters.AddWithValue("@Znacka", Znacka)
            cm.Parameters.AddWithValue("@Nazev", Nazev)
            cm.Parameters.AddWithValue("@EAN", EAN)
            cm.Parameters.AddWithValue("@Rovnocennost", Rovnocennost)
            cm.Parameters.AddWithValue("@Prefix", Prefix)
            cm.Parameters.AddWithValue("@MinMnozstvi", MinMnozstvi)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Dohleda produkty radku relace podle kodu produktu.</summary>
    Public Shared Sub CreateDifferentialDatabase(ByVal IDSession As Integer)
        ImportResult.Run("UPDATE IMPORT_DiffDatabase SET IDProdukt=isnull((SELECT MIN(P.ID) FROM SKLAD_Produkty P WHERE P.Kod_Zbozi=IMPORT_DiffDatabase.Kod),-1) WHERE IDSession=@S", IDSession, -1)
    End Sub

    ''' <summary>Dohleda produkty radku relace pres minicross dodavatele (SYSTEM_Kontakty_Cross), jinak podle kodu produktu.</summary>
    Public Shared Sub CreateDifferentialDatabaseByMinicross(ByVal IDSession As Integer, ByVal IDDodavatel As Integer)
        ImportResult.Run("UPDATE IMPORT_DiffDatabase SET IDProdukt=isnull((SELECT MIN(C.ID_Produkt) FROM SYSTEM_Kontakty_Cross C WHERE C.ID_Kontakt=@D AND C.Cizi_Kod=IMPORT_DiffDatabase.Kod)," &
                         "isnull((SELECT MIN(P.ID) FROM SKLAD_Produkty P WHERE P.Kod_Zbozi=IMPORT_DiffDatabase.Kod),-1)) WHERE IDSession=@S", IDSession, IDDodavatel)
    End Sub

    ''' <summary>Ulozi radky relace do souboru CSV, ktery vybere uzivatel.</summary>
    Public Shared Sub ExportDifferentialDatabase(ByVal IDSession As Integer)
        Using dlg As New SaveFileDialog With {.Filter = "CSV|*.csv", .FileName = "diff_" & IDSession & ".csv"}
            If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
            Dim cm As New SqlCommand("SELECT Kod, Znacka, Prefix, Nazev, Cena, IDProdukt FROM IMPORT_DiffDatabase WHERE IDSession=@S ORDER BY ID", Database.Connection)
            cm.Parameters.AddWithValue("@S", IDSession)
            Dim rd As SqlDataReader = cm.ExecuteReader
            Try
                Using sw As New System.IO.StreamWriter(dlg.FileName, False, Text.Encoding.UTF8)
                    sw.WriteLine("Kod;Znacka;Prefix;Nazev;Cena;IDProdukt")
                    While rd.Read
                        sw.WriteLine(String.Join(";", Enumerable.Range(0, 6).Select(Function(i) CStr(rd(i) & ""))))
                    End While
                End Using
            Finally
                rd.Close()
                Database.Close(cm)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Radky importu zapisovane po davkach: AddRow_* je sbira, a jakmile jich je Velikost, zapise je
    ''' (OnSaveBatch je pak True); CommitAndClear zapise zbytek.
    ''' </summary>
    Public Class InsertBatch
        Private ReadOnly Velikost As Integer
        Private ReadOnly Radky As New List(Of KeyValuePair(Of String(), Object()))
        Private Ulozeno As Boolean

        Public Sub New(ByVal Velikost As Integer)
            Me.Velikost = Math.Max(1, Velikost)
        End Sub

        ''' <summary>Radek importu zamen: skupina a znacka, jeji zamena (nahrada) se znackou a poznamka.</summary>
        Public Sub AddRow_ImportReplacing(ByVal Overeno As Boolean, ByVal IDSession As Integer, ByVal Skupina As String, ByVal SkupinaZamena As String, ByVal Vyrobce As String, ByVal VyrobceZamena As String, ByVal Poznamka As String)
            Pridat({"IDSession", "Skupina", "Skupina2", "Vyrobce", "Vyrobce2", "Poznamka", "Overeno"}, {IDSession, Skupina, SkupinaZamena, Vyrobce, VyrobceZamena, Poznamka, If(Overeno, 1, 0)})
        End Sub

        ''' <summary>
        ''' Radek importu dalsich katalogovych cisel skupiny (TecDocCCNumbers): skupina a znacka, cislo
        ''' (Kod), ID a znacka v katalogu (IDImport, Znacka), druh cisla Katalog (Rovnocennost) a poznamka.
        ''' </summary>
        Public Sub AddRow_ImportTecDocCCNumbers(ByVal Overeno As Boolean, ByVal IDSession As Integer, ByVal Skupina As String, ByVal Vyrobce As String, ByVal TecDocID As Integer, ByVal TecDocCislo As String, ByVal TecDocVyrobce As String, ByVal Poznamka As String, ByVal Katalog As Catalogs.Enums.CatalogTypes)
            Pridat({"IDSession", "Skupina", "Vyrobce", "IDImport", "Kod", "Znacka", "Poznamka", "Rovnocennost", "Overeno"}, {IDSession, Skupina, Vyrobce, TecDocID, TecDocCislo, TecDocVyrobce, Poznamka, CInt(Katalog), If(Overeno, 1, 0)})
        End Sub

        Private Sub Pridat(ByVal Sloupce As String(), ByVal Hodnoty As Object())
            Radky.Add(New KeyValuePair(Of String(), Object())(Sloupce, Hodnoty))
            Ulozeno = False
            If Radky.Count >= Velikost Then CommitAndClear() : Ulozeno = True
        End Sub

        ''' <summary>True, kdyz posledni AddRow_* zapsal davku.</summary>
        Public ReadOnly Property OnSaveBatch As Boolean
            Get
                Return Ulozeno
            End Get
        End Property

        Public Sub CommitAndClear()
            For Each r In Radky
                Dim cm As New SqlCommand("INSERT INTO IMPORT_DiffDatabase (" & String.Join(", ", r.Key) & ") VALUES (@" & String.Join(", @", r.Key) & ")", Database.Connection)
                Try
                    For i As Integer = 0 To r.Key.Length - 1
                        cm.Parameters.AddWithValue("@" & r.Key(i), r.Value(i))
                    Next
                    cm.ExecuteNonQuery()
                Finally
                    Database.Close(cm)
                End Try
            Next
            Radky.Clear()
        End Sub
    End Class

    ''' <summary>Smaze radky relace; -1 smaze vsechny relace.</summary>
    Public Shared Sub ClearDifferentialDatabase(ByVal IDSession As Integer)
        ImportResult.Run("DELETE FROM IMPORT_DiffDatabase WHERE @S=-1 OR IDSession=@S", IDSession, -1)
    End Sub
End Class
End Namespace
