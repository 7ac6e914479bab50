' A dialog that reads a semicolon-separated text file and creates one invoice record in DOKLADY
' for each valid line. The only state the methods share is the import kind passed to the
' constructor. That kind sets the window title, is stored as the record's ID_TypDokladu and
' decides whether an internal number is added afterwards. The click handler drives the loop: it
' passes each line's fields to Importovat, counts successes and lists each failed line with its
' reason, then adds a final count line.
Imports System.Data.SqlClient
Namespace NETCore.Doklady.Importy
''' <summary>
''' Import pohledavek (vydane faktury, 052 seznam vydanych dokladu) nebo zavazku (prijate faktury,
''' 009 seznam prijatych dokladu) z jineho informacniho systemu: textovy soubor, na kazdem radku
''' oddelene strednikem cislo dokladu; ICO partnera; datum a datum splatnosti (d.M.yyyy); castka
''' (desetinna carka nebo tecka). Radek s neznamym partnerem nebo necitelnymi udaji se preskoci a
''' vypise; dialog se zavre s OK, jen kdyz se importovaly vsechny radky.
''' </summary>
Public Class ImportZavazekPohledavka
    Inherits Form

    Public Enum DruhImportu
        pohledavky_doklady = 2
        Zavazek = 1
    End Enum

    ''' <summary>
    ''' Its number is stored as DOKLADY.ID_TypDokladu of each imported record: 1 for liabilities, 2
    ''' for receivables.
    ''' </summary>
    Private ReadOnly iDruh As DruhImportu
    Friend WithEvents TxtSoubor As New TextBox With {.Name = "TxtSoubor", .Dock = DockStyle.Top}
    Friend WithEvents BtnImport As New Button With {.Name = "BtnImport", .Text = "Importovat", .Dock = DockStyle.Bottom}
    Friend LstVysledek As New ListBox With {.Name = "LstVysledek", .Dock = DockStyle.Fill}

    Public Sub New(ByVal Druh As DruhImportu)
        iDruh = Druh
        Text = If(Druh = DruhImportu.Zavazek, "Import závazků z jiného IS", "Import pohledávek z jiného IS")
        Size = New Size(520, 360)
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(LstVysledek) : Controls.Add(TxtSoubor) : Controls.Add(BtnImport)
    End Sub

    ''' <summary>Prazdna cesta k souboru otevre vyber souboru.</summary>
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        ' An empty path opens a file picker, and cancelling the picker ends the click without
        ' importing anything.
        If Trim(TxtSoubor.Text) = "" Then
            Using ofd As New OpenFileDialog With {.Filter = "CSV (*.csv;*.txt)|*.csv;*.txt"}
                If ofd.ShowDialog <> DialogResult.OK Then Exit Sub
                TxtSoubor.Text = ofd.FileName
            End Using
        End If
        Dim Pocet As Integer = 0
        LstVysledek.Items.Clear()
        ' The whole file is read at once, and blank or whitespace-only lines are skipped without
        ' being counted or listed.
        For Each Radek In System.IO.File.ReadAllLines(TxtSoubor.Text)
            If Trim(Radek) = "" Then Continue For
            Dim Chyba As String = Importovat(Radek.Split(";"c))
            If Chyba = "" Then Pocet += 1 Else LstVysledek.Items.Add(Radek & " : " & Chyba)
        Next
        LstVysledek.Items.Add("Importováno dokladů: " & Pocet)
        ' OK is set only when at least one line was imported and the list holds nothing but the
        ' count line, meaning no line failed; for example, three lines with one error leave two
        ' items in the list and the dialog stays open.
        If Pocet > 0 AndAlso LstVysledek.Items.Count = 1 Then DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Zalozi doklad z udaju radku; vraci popis chyby, nebo "".</summary>
    Private Function Importovat(ByVal Udaje As String()) As String
        Dim Datum, Splatnost As Date, Castka As Double
        Dim Cz As New Globalization.CultureInfo("cs-CZ")
        ' A line needs at least five fields. Dates are parsed with Czech culture, and the amount
        ' is parsed after every comma becomes a dot, so "12,50" and "12.50" both give 12.5. Any
        ' failure returns the same message and nothing is written.
        If Udaje.Length < 5 OrElse Not Date.TryParse(Udaje(2), Cz, Globalization.DateTimeStyles.None, Datum) OrElse Not Date.TryParse(Udaje(3), Cz, Globalization.DateTimeStyles.None, Splatnost) OrElse
           Not Double.TryParse(Trim(Udaje(4)).Replace(",", "."), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Castka) Then Return "neúplný řádek"
        ' min(ID) takes the lowest contact ID when several contacts share the ICO; with no match
        ' the NULL result becomes 0 and the line is rejected.
        Dim cm As New SqlCommand("SELECT min(ID) FROM SYSTEM_Kontakty WHERE ICO=@ICO", Database.Connection)
        Dim IDPartner As Integer
        Try
            cm.Parameters.AddWithValue("@ICO", Trim(Udaje(1)))
            IDPartner = CInt(Val(cm.ExecuteScalar & ""))
            If IDPartner < 1 Then Return "partner s IČ " & Trim(Udaje(1)) & " neexistuje"
            ' The partner fills both contact and recipient, the document date also serves as the
            ' taxable date, the amount fills both amount columns, and the main currency is used as
            ' both currencies at rate 1 as a domestic document.
            cm.CommandText = "INSERT INTO DOKLADY (ID_TypDokladu, ID_DruhDokladu, ID_Kontakt, ID_Prijemce, ID_Stredisko, ID_Uzivatel, Cislo_Dokladu, Datum, Datum_ZdanPlneni, Datum_Splatnost, Castka, Castka_Celkem, ID_Mena, ID_Mena_Cizi, Kurz2, Je_Zahranicni) " &
                             "VALUES (@Typ, @Druh, @Partner, @Partner, @Stredisko, @Uzivatel, @Cislo, @Datum, @Datum, @Splatnost, @Castka, @Castka, @Mena, @Mena, 1, 0) SELECT SCOPE_IDENTITY()"
            cm.Parameters.AddWithValue("@Typ", CInt(iDruh))
            cm.Parameters.AddWithValue("@Druh", CInt(Vydane.Enums.Druhy.Faktura))
            cm.Parameters.AddWithValue("@Partner", IDPartner)
            cm.Parameters.AddWithValue("@Stredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Cislo", Trim(Udaje(0)))
            cm.Parameters.AddWithValue("@Datum", Datum)
            cm.Parameters.AddWithValue("@Splatnost", Splatnost)
            cm.Parameters.AddWithValue("@Castka", Castka)
            cm.Parameters.AddWithValue("@Mena", Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
            Dim NoveID As Integer = CInt(cm.ExecuteScalar)
            ' Only liabilities get an internal number, and this happens after the insert because
            ' it needs the new record's ID.
            If iDruh = DruhImportu.Zavazek Then Prijate.Doklad.NoveCisloInterni(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NoveID)
        Finally
            ' Runs on every exit, including the early return for an unknown partner.
            Database.Close(cm)
        End Try
        Return ""
    End Function
End Class
End Namespace
