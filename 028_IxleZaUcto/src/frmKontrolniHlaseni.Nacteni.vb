' Loads a monthly control statement into this form. Nacist optionally reloads each section
' control's items for one calendar month, reporting progress after each section. It then always
' fills the header from the database row selected by IDKh and lets every section control and
' overview refresh itself. The header is read before the section controls' own Nacist calls run.
Imports Core
Imports Core.NETCore

Partial Public Class frmKontrolniHlaseni
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Passing Rok = -1 skips the per-month reload, so only the header, section C and the controls'
    ''' already loaded data are refreshed.
    ''' </summary>
    Public Sub Nacist(ByVal Rok As Integer, ByVal Mesic As Integer)
        If Not Rok = -1 Then
            ' Od and Do_ span the whole month in day/month/year order, each with a trailing space.
            ' For Mesic 4, DaysInMonth gives 30, so Do_ becomes "30/4/<Rok> 23:59:59 ". A Mesic
            ' outside 1–12 makes DaysInMonth throw.
            Dim Od As String = "1/" & Mesic & "/" & Rok & " 00:00:00 "
            Dim Do_ As String = Date.DaysInMonth(Rok, Mesic) & "/" & Mesic & "/" & (Rok) & " 23:59:59 "
            ' Each section gets the same range. The progress step numbers 1 to 8 follow the order
            ' of the calls.
            CtlA1.LoadItems(Od, Do_)
            setProgress(1, 0, "Sekce A1 dokončena")
            CtlA2.LoadItems(Od, Do_)
            setProgress(2, 0, "Sekce A2 dokončena")
            CtlA4.LoadItems(Od, Do_)
            setProgress(3, 0, "Sekce A4 dokončena")
            CtlA5.LoadItems(Od, Do_)
            setProgress(4, 0, "Sekce A5 dokončena")
            CtlB1.LoadItems(Od, Do_)
            setProgress(5, 0, "Sekce  B1 dokončena")
            CtlB2.LoadItems(Od, Do_)
            setProgress(6, 0, "Sekce  B2 dokončena")
            CtlB3.LoadItems(Od, Do_)
            setProgress(7, 0, "Sekce  B3 dokončena")
            ' Section C is loaded through the form's own method rather than a section control. It
            ' is the only step that passes 1 as the second progress argument.
            LoadItemsC(0)
            setProgress(8, 1, "Sekce C dokončena")
        End If

        NacistHlavicka()
        NacistSekciC()

        ' These calls run on both paths, after the header and section C have been refreshed.
        CtlA1.Nacist()
        CtlA2.Nacist()
        CtlA4.Nacist()
        CtlA5.Nacist()
        CtlA5Prehled1.Nacist()
        CtlB1.Nacist()
        CtlB2.Nacist()
        CtlB3.Nacist()
        CtlB3Prehled.Nacist()

    End Sub

    ''' <summary>
    ''' Fills the header controls from the UCTO_Kontrolni_Hlaseni row whose id equals IDKh. IDKh is
    ''' sent as a SQL parameter, not spliced into the query text.
    ''' </summary>
    Private Sub NacistHlavicka()

        Dim cmd As SqlClient.SqlCommand
        Dim readerStav As SqlClient.SqlDataReader
        cmd = New SqlClient.SqlCommand("Select * FROM UCTO_Kontrolni_Hlaseni where id = @id", Database.Connection)
        cmd.Parameters.AddWithValue("@id", IDKh)
        readerStav = cmd.ExecuteReader()
        ' If no row matches, the header controls keep their previous values. If several rows
        ' match, the last row read wins.
        While readerStav.Read

            ' Appending "" makes a null column come out as an empty string before Trim.
            Mesic8.Value = Trim(readerStav.Item("Mesic") & "")
            Rok9.Value = Trim(readerStav.Item("Rok") & "")
            Cislo_Jed_Vyzvy1.Text = Trim(readerStav.Item("Cislo_Jed_Vyzvy") & "")
            Ctvrtleti2.Value = Trim(readerStav.Item("Ctvrtleti") & "")
            ' An empty stored date shows the current date and time instead. The same fallback is
            ' used for Datum_Nasledneho and Datum_Narozeni.
            If Not Trim(readerStav.Item("Datum_Vyhotoveni") & "") = "" Then
                Datum_Vyhotoveni3.Value = Trim(readerStav.Item("Datum_Vyhotoveni") & "")
            Else
                Datum_Vyhotoveni3.Value = Now
            End If

            If Not Trim(readerStav.Item("Datum_Nasledneho") & "") = "" Then
                Datum_Nasledneho4.Value = Trim(readerStav.Item("Datum_Nasledneho") & "")
            Else
                Datum_Nasledneho4.Value = Now
            End If

            ' List-type fields are handed to FillListOf helpers together with the stored code,
            ' instead of being assigned directly.
            FillListOfDruhKontrolnihoHlaseni(Druh_Kont_Hlaseni7, Trim(readerStav.Item("Druh_Kont_Hlaseni") & ""))

            FillListOfRychlaOdpoved(Odpoved_Na_Vyzvu10, Trim(readerStav.Item("Odpoved_Na_Vyzvu") & ""))
            Cislo_Orientacni13.Text = Trim(readerStav.Item("Cislo_Orientacni") & "")
            Cislo_Popisne14.Text = Trim(readerStav.Item("Cislo_Popisne") & "")
            FillListOfUzemniPracoviste(Uzemni_Pracoviste15, Trim(readerStav.Item("Uzemni_Pracoviste") & ""))
            Telefon16.Text = Trim(readerStav.Item("Telefon") & "")
            FillListOfFinancniOrgany(Cislo_Fin_Uradu17, Trim(readerStav.Item("Cislo_Fin_Uradu") & ""))
            DIC18.Text = Trim(readerStav.Item("DIC") & "")
            Email19.Text = Trim(readerStav.Item("Email") & "")
            ID_Dat_Schranky20.Text = Trim(readerStav.Item("ID_Dat_Schranky") & "")
            Jmeno_Fyz_Osoby21.Text = Trim(readerStav.Item("Jmeno_Fyz_Osoby") & "")
            Mesto22.Text = Trim(readerStav.Item("Mesto") & "")
            Jmeno_Oprav_Osoby23.Text = Trim(readerStav.Item("Jmeno_Oprav_Osoby") & "")
            Vztah_Prav_Osobe24.Text = Trim(readerStav.Item("Vztah_Prav_Osobe") & "")
            Prijmeni_Oprav_Osoby25.Text = Trim(readerStav.Item("Prijmeni_Oprav_Osoby") & "")
            Prijmeni_Fyz_Osoby26.Text = Trim(readerStav.Item("Prijmeni_Fyz_Osoby") & "")
            PSC27.Text = Trim(readerStav.Item("PSC") & "")
            Jmeno_Sest_Osoby28.Text = Trim(readerStav.Item("Jmeno_Sest_Osoby") & "")
            Prijmeni_Sest_Osoby29.Text = Trim(readerStav.Item("Prijmeni_Sest_Osoby") & "")
            Tel_Sest_Osoby30.Text = Trim(readerStav.Item("Tel_Sest_Osoby") & "")
            Stat31.Text = Trim(readerStav.Item("Stat") & "")
            Titul32.Text = Trim(readerStav.Item("Titul") & "")
            FillListOfDruhOsoby(Typ_Dan_Subj33, Trim(readerStav.Item("Typ_Dan_Subj") & ""))
            Ulice34.Text = Trim(readerStav.Item("Ulice") & "")
            If Not Trim(readerStav.Item("Datum_Narozeni") & "") = "" Then
                Datum_Narozeni35.Value = Trim(readerStav.Item("Datum_Narozeni") & "")
            Else
                Datum_Narozeni35.Value = Now
            End If
            Cislo_Evid_Poradce36.Text = Trim(readerStav.Item("Cislo_Evid_Poradce") & "")
            ICO37.Text = Trim(readerStav.Item("ICO") & "")
            Jmeno_Pod_Osoby38.Text = Trim(readerStav.Item("Jmeno_Pod_Osoby") & "")
            Kod_Pod_Osoby39.Text = Trim(readerStav.Item("Kod_Pod_Osoby") & "")
            Jmeno_Prav_Osoby40.Text = Trim(readerStav.Item("Jmeno_Prav_Osoby") & "")
            Prijmeni_Pod_Osoby41.Text = Trim(readerStav.Item("Prijmeni_Pod_Osoby") & "")
            FillListOfDruhOsoby(Typ_Pod_Osoby42, Trim(readerStav.Item("Typ_Pod_Osoby") & ""))
            Jmeno_Prav_Osoby_Obchodni43.Text = Trim(readerStav.Item("Jmeno_Prav_Osoby_Obchodni") & "")

        End While
        ' Reader and command are closed together once all rows have been read.
        Database.Close(readerStav, cmd)
    End Sub

End Class
