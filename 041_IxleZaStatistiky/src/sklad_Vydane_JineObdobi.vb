' Lists the accounting documents of one movement kind (receipts or issues) that are dated in the
' chosen year and month but whose linked stock document is dated in a different period. The
' constructor fixes the kind, fills the year and month pickers and registers search columns.
' Nacist builds the SQL for the current selection, passes it through the caption sublist and
' starts an asynchronous grid load. When data arrives, the layout handler groups, captions,
' formats and totals the columns, and the toolbar opens the selected document or its stock
' document, exports, edits access rights or reloads. The kind stored at construction decides the
' query shape, the captions and which document classes are opened, and the load start and end
' events lock the toolbar and search caption while rows are being fetched.
Imports Core.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.IxleZaGrid
Imports Ixleza.Controls
Imports Core.NETCore.Strings

Public Class sklad_Vydane_JineObdobi
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Movement kind fixed by the constructor and never changed afterwards. Nacist, the layout
    ''' handler and the toolbar all branch on it, and it is concatenated into the WHERE clause as
    ''' its underlying number to match DOKLADY.ID_TypDokladu.
    ''' </summary>
    Dim type As Core.NETCore.Warehouse.Enums.DruhPohybu


    ''' <summary>
    ''' Title of the access-rights area for a kind. Any value other than Prijem or Vydej falls back
    ''' to the receipts title, the same fallback sGUID uses, so a title and an identifier always
    ''' come from the same branch.
    ''' </summary>
    Public Shared ReadOnly Property sNAME(ByVal type As Core.NETCore.Warehouse.Enums.DruhPohybu) As String
        Get
            Select Case type
                Case Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem
                    Return "ÚČETNÍ - Přehled příjmů v jiném období"
                Case Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej
                    Return "ÚČETNÍ - Přehled výdejů v jiném období"
            End Select
            Return "ÚČETNÍ - Přehled příjmů v jiném období"
        End Get
    End Property
    ''' <summary>
    ''' Identifier of the access-rights area for a kind, passed together with sNAME in the
    ''' Restrictions toolbar action. Values other than Vydej get the Prijem identifier.
    ''' </summary>
    Public Shared ReadOnly Property sGUID(ByVal type As Core.NETCore.Warehouse.Enums.DruhPohybu) As String
        Get
            Select Case type
                Case Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem
                    Return "6F732C3C-D31A-4993-9BBB-45AB88FB752C"
                Case Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej
                    Return "171C827B-061A-47A4-82B3-263DE736F968"
            End Select
            Return "6F732C3C-D31A-4993-9BBB-45AB88FB752C"
        End Get
    End Property
    ''' <summary>
    ''' InitializeComponent must run first because it creates cboRok, cboMesic and the caption
    ''' sublist that the following lines fill. Both pickers start on the current year and month, so
    ''' the first load shows the current period.
    ''' </summary>
    Public Sub New(ByVal type As Core.NETCore.Warehouse.Enums.DruhPohybu)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.type = type
        ' Add any initialization after the InitializeComponent() call.
        Core.Periody.UI.SeznamRoku(cboRok, Now.Year, False)
        Core.Periody.UI.SeznamMesicu(cboMesic, Now.Month, True, False)

        ' The second argument of each search column is an alias produced by Nacist's SELECT
        ' (Cislo_DOD and Nazev_Firmy are aliases, not table columns), so renaming an alias there
        ' means changing it here too.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        IxlezaCaptionSublist1.AddSearchColumn("Číslo dod. listu", "Cislo_DOD")
        IxlezaCaptionSublist1.AddSearchColumn("Název firmy", "Nazev_Firmy")
    End Sub

    ''' <summary>
    ''' Builds the query for the selected year and month, passes it through the caption sublist and
    ''' starts the asynchronous load. It is called from the button, the toolbar's Aktualizovat
    ''' action and the sublist search event.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Row filter in the WHERE clause: the document must be of this kind and dated in the
            ' chosen year and month, and its stock document must not be dated in that same month
            ' and year. Example for March 2023: an invoice of 15.03.2023 whose receipt is dated
            ' 28.02.2023 passes, because month 2 differs from 3 and NOT(...) is true. A receipt
            ' dated 10.03.2023 is dropped. When no stock document is linked, its date is NULL, the
            ' NOT(...) test yields NULL and SQL drops the row as well.
            Dim SQLQry As String = ""
            ' Cislo_Interni is selected only for receipts, so the two kinds return different
            ' column sets, and the layout never refers to that column. The vydejky derived table
            ' groups item lines by document and stock document, so a document whose items come
            ' from two stock documents appears as two rows. SOUCET_DOD sums the net item prices
            ' per stock document and adds the summed VAT for CastkasDPH, and SOUCET_CIZI does the
            ' same in foreign currency. Zbyva_Uhradit is Castka minus paid, with NULL read as 0:
            ' Castka 1000 with 400 paid gives 600, and no payment row gives 1000. CASE blocks turn
            ' code IDs into labels, and any unlisted code shows '<?>'.
            SQLQry = " SELECT " & _
            " DOKLADY.ID, " & _
            " DOKLADY.Cislo_Dokladu,  " & _
            IIf(type = Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem, " DOKLADY.Cislo_Interni, ", "") & " " & _
            " CASE WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=1 THEN 'Faktura' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=8 THEN 'Dobropis' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=6 THEN 'Paragon' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=15561 THEN 'Balík pohledávek' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=15 THEN 'Dodací list' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=15559 THEN 'Factornig' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=14 THEN 'Faktura (zálohová)' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=15555 THEN 'Smlouva' WHEN isnull(DOKLADY.ID_DruhDokladu,-1)=15551 THEN 'Zápočet' ELSE '<?>' END as DruhDokladu , " & _
            " DOKLADY.Datum, " & _
            " DOKLADY.Datum_ZdanPlneni, " & _
            " DOKLADY.Datum_Splatnost,  " & _
            " DOKLADY.Adresa_ODB_Nazev as Nazev_Firmy , " & _
            " Prijemce.NazevFirmy as NazevPrijemce, " & _
            " DOKLADY.Castka_Celkem as Castka_Fakturovano, " & _
            " isnull(std_Uhrady.Castka,0) AS  Castka_Uhrazena, " & _
            " isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS Zbyva_Uhradit, " & _
            " a_Ciselnik.Val_2 AS Mena,   " & _
            " DOKLADY.Castka_Cizi     AS      Castka_Cizi, " & _
            " isnull(std_Uhrady.Castka_Cizi,0) AS  Castka_Uhrazena_Cizi, " & _
            " isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS Zbyva_Uhradit_Cizi, " & _
            " DOKLADY.Kurz2 as Kurz, " & _
            " MenaCizi.Val_2 AS Mena_Cizi, " & _
            " DOKLADY.ID_Kontakt, " & _
            " '(' + PROVOZOVNY_CIS_Strediska.Number + ') -' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
            " CASE WHEN isnull(DOKLADY.ID_FormaUhrady,-1)=1 THEN 'Hotově' WHEN isnull(DOKLADY.ID_FormaUhrady,-1)=2 THEN 'Převodem' WHEN isnull(DOKLADY.ID_FormaUhrady,-1)=6 THEN 'Dobírkou' WHEN isnull(DOKLADY.ID_FormaUhrady,-1)=3 THEN 'Kartou' WHEN isnull(DOKLADY.ID_FormaUhrady,-1)=4 THEN 'Předem' WHEN isnull(DOKLADY.ID_FormaUhrady,-1)=5 THEN 'Poukázkou' ELSE '<?>' END as FormaUhrady , " & _
            " DOKLADY.Poznamka, " & _
            " a_Ciselnik_1.Val_1 AS Stat, " & _
            " CASE WHEN isnull(a_Ciselnik_Staty_Skupiny.ID_Skupina,-1)=1 THEN 'Tuzemsko' WHEN isnull(a_Ciselnik_Staty_Skupiny.ID_Skupina,-1)=2 THEN 'EU' WHEN isnull(a_Ciselnik_Staty_Skupiny.ID_Skupina,-1)=3 THEN 'Mimo EU' ELSE '<?>' END as Lokace, " & _
            " DOKLADY.Castka_Zaklad as Castka_Zaklad ," & _
            " DOKLADY.Castka_DPH as Castka_DPH , " & _
            " DOKLADY.Castka as Castka, " & _
            " day(DOKLADY.Datum) as Datum_Den, " & _
            " month(DOKLADY.Datum) as Datum_Mesic," & _
            " DOKLADY.UCT_Mesic, " & _
            " DOKLADY.UCT_Rok, " & _
            " DOKLADY_Prijemky.id as ID_DOD, " & _
            " DOKLADY_Prijemky.Cislo as Cislo_DOD," & _
            " DOKLADY_Prijemky.Datum as Datum_DOD ," & _
            " month(DOKLADY_Prijemky.Datum) as Datum_M_DOD, " & _
            " DOKLADY_Prijemky.Datum_Expedice as Datum_Expedice_DOD, " & _
            " DOKLADY_Prijemky.Datum_Expedice as Datum_Fakturace_DOD, " & _
            " SOUCET_DOD.Castka as Castka_DOD, " & _
            " SOUCET_DOD.CastkasDPH as CastkasDPH_DOD , " & _
            " SOUCET_CIZI.Castka as CastkaCizi_DOD, " & _
            " SOUCET_CIZI.CastkasDPH as CastkasDPHCizi_DOD " & _
            " FROM a_Ciselnik_CIS_SkupinyStatu " & _
            " RIGHT JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina  " & _
            " RIGHT JOIN  DOKLADY " & _
            " LEFT JOIN std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad " & _
            " LEFT JOIN a_Ciselnik ON DOKLADY.ID_Mena = a_Ciselnik.ID " & _
            " LEFT JOIN (select DOKLADY_Polozky.ID_Doklad, DOKLADY_Prijemky.id, DOKLADY_Prijemky.Cislo from DOKLADY_Polozky " & _
            "               LEFT JOIN DOKLADY_Prijemky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " & _
            "               group by DOKLADY_Polozky.ID_Doklad,DOKLADY_Prijemky.id,DOKLADY_Prijemky.Cislo) vydejky on DOKLADY.ID = vydejky.ID_Doklad " & _
            " LEFT JOIN DOKLADY_Prijemky on vydejky.ID = DOKLADY_Prijemky.ID " & _
            " LEFT JOIN (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET_DOD " & _
            "           ON DOKLADY_Prijemky.ID=SOUCET_DOD.ID_Prijemka " & _
            " LEFT JOIN (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve_Cizi) as Castka ,Sum(Cena_Celkem_PoSleve_Cizi) + Sum(Cena_Celkem_DPH_Cizi) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET_CIZI " & _
            "           ON DOKLADY_Prijemky.ID=SOUCET_CIZI.ID_Prijemka " & _
            " LEFT JOIN PROVOZOVNY_CIS_Strediska ON DOKLADY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
            " LEFT JOIN a_Ciselnik a_Ciselnik_1  " & _
            " RIGHT JOIN std_Kontakty ON a_Ciselnik_1.ID = std_Kontakty.ID_Stat ON DOKLADY.ID_Kontakt = std_Kontakty.ID ON a_Ciselnik_Staty_Skupiny.ID_Stat = std_Kontakty.ID_Stat" & _
            " LEFT JOIN a_Ciselnik MenaCizi ON DOKLADY.ID_Mena_Cizi=MenaCizi.ID " & _
            " LEFT JOIN SYSTEM_Kontakty Prijemce with (nolock) ON DOKLADY.ID_Prijemce=Prijemce.ID " & _
            " WHERE DOKLADY.ID_TypDokladu = " & type & _
            " AND " & _
            " year(DOKLADY.Datum) = " & cboRok.SelectedItem.DataValue & _
            " AND " & _
            " month(DOKLADY.Datum) = " & cboMesic.SelectedItem.DataValue & _
            " AND " & _
            " NOT (year(DOKLADY_Prijemky.Datum) = " & cboRok.SelectedItem.DataValue & _
            " AND month(DOKLADY_Prijemky.Datum) = " & cboMesic.SelectedItem.DataValue & ")  "

            ' The complete query, period filter included, goes through the caption sublist that
            ' registered the search columns in the constructor. The text it returns is what
            ' actually gets loaded.
            SQLQry = IxlezaCaptionSublist1.SQL_GetTextQry(SQLQry)

            ' The load runs in the background. Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd lock
            ' and unlock the controls around it, and Grd_InitializeLayout shapes the columns once
            ' the result is bound.
            Grd.LoadDataAsync(SQLQry, True, Me.ParentForm(), "Datum", "ID")

        Catch ex As Exception
            ' Errors raised while building the query also land here. For example, if no year or
            ' month is selected, SelectedItem is Nothing and reading DataValue throws.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub
    ''' <summary>
    ''' Runs when the grid builds its layout for freshly bound rows, so it runs again after each
    ''' reload. Every key used below must be a column returned by Nacist's query.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        Dim iLayout As Infragistics.Win.UltraWinGrid.UltraGridLayout = e.Layout
        With e.Layout

            .Bands(0).ColHeadersVisible = True

            ' Clicking selects the whole row, which the toolbar relies on when it reads
            ' Grd.Selected.Rows(0).
            .Override.CellClickAction = CellClickAction.RowSelect
            'hlavicka 2 radky
            .Bands(0).ColHeaderLines = 2

            .Override.HeaderAppearance.TextHAlign = HAlign.Center
            ' Clicking headers can sort by several columns at once.
            .Override.HeaderClickAction = HeaderClickAction.SortMulti
            With .Bands(0)

                ' The Exists checks keep repeated layout initialisation after a reload from adding
                ' the groups a second time. The stock document group title depends on the kind.
                If Not .Groups.Exists("DOKLADY") Then .Groups.Add("DOKLADY", "Doklady")
                If Not .Groups.Exists("VYDEJKY") Then
                    If type = Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej Then
                        .Groups.Add("VYDEJKY", "Dodací listy")
                    Else
                        .Groups.Add("VYDEJKY", "Příjemky")
                    End If
                End If
                ' Every column goes into one of the two groups by its key and is made read-only.
                ' The test is a plain substring match, so Cislo_DOD, Datum_M_DOD and ID_DOD fall
                ' under VYDEJKY while Cislo_Dokladu and Datum fall under DOKLADY. A new stock
                ' document column needs "DOD" in its alias to be grouped with them.
                Dim iEnumerator As ColumnEnumerator = .Columns.GetEnumerator
                Dim Column As UltraGridColumn
                Do While iEnumerator.MoveNext
                    Column = iEnumerator.Current
                    If Column.Key.Contains("DOD") Then
                        Column.Group = e.Layout.Bands(0).Groups("VYDEJKY")
                    Else
                        Column.Group = e.Layout.Bands(0).Groups("DOKLADY")
                    End If
                    Column.CellActivation = Activation.NoEdit
                Loop
                ' Hidden columns stay in the row data. The toolbar still reads ID and ID_DOD from
                ' the selected row to open documents.
                Me.Grd.DisplayLayout.Bands(0).Columns("ID").Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns("ID_DOD").Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

                .Columns("Cislo_Dokladu").Header.Caption = "Číslo dokladu"
                .Columns("Nazev_Firmy").Header.Caption = "Odběratel"
                .Columns("NazevPrijemce").Header.Caption = "Příjemce"
                .Columns("Datum").Header.Caption = "Dat. vystavení"
                .Columns("Datum_ZdanPlneni").Header.Caption = "Dat. zdan. plnění"
                .Columns("Datum_Splatnost").Header.Caption = "Dat. splatnosti"
                .Columns("Castka_Zaklad").Header.Caption = "Bez DPH"
                .Columns("Castka_DPH").Header.Caption = "DPH"
                .Columns("Castka_Fakturovano").Header.Caption = "Fakturováno"
                .Columns("Castka").Header.Caption = "K úhradě"
                .Columns("Castka_Uhrazena").Header.Caption = "Uhrazeno"
                .Columns("Zbyva_Uhradit").Header.Caption = "Zbývá uhradit"
                .Columns("Castka_Cizi").Header.Caption = "K úhradě (Cizí)"
                .Columns("Castka_Uhrazena_Cizi").Header.Caption = "Uhrazeno (Cizí)"
                .Columns("Zbyva_Uhradit_Cizi").Header.Caption = "Zbývá uhradit (Cizí)"
                .Columns("Zbyva_Uhradit_Cizi").Header.Caption = "Zbývá uhradit (Cizí)"
                .Columns("Datum_Den").Header.Caption = "Datum (den)"
                .Columns("Datum_Mesic").Header.Caption = "Datum (měsíc)"
                .Columns("UCT_Mesic").Header.Caption = "Datum (měsíc účetní)"
                .Columns("UCT_Rok").Header.Caption = "Datum (rok učetní)"
                .Columns("DruhDokladu").Header.Caption = "Druh dokladu"
                .Columns("Kurz").Header.Caption = "Kurz"
                .Columns("Mena").Header.Caption = "Měna"
                .Columns("Mena_Cizi").Header.Caption = "Měna (cizí)"
                .Columns("Stat").Header.Caption = "Stát"
                .Columns("Lokace").Header.Caption = "Lokace"
                .Columns("FormaUhrady").Header.Caption = "Forma úhrady"
                .Columns("Stredisko").Header.Caption = "Středisko"
                ' The stock document captions follow the kind: issue documents for Vydej, receipt
                ' documents otherwise.
                If type = Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej Then
                    .Columns("ID_DOD").Header.Caption = "ID výdejka"
                    .Columns("Cislo_DOD").Header.Caption = "Číslo výdejky"
                    .Columns("Datum_DOD").Header.Caption = "Datum výdejky"
                    .Columns("Castka_DOD").Header.Caption = "Bez DPH (výdejka)"
                    .Columns("CastkasDPH_DOD").Header.Caption = "S DPH (výdejka)"
                    .Columns("CastkaCizi_DOD").Header.Caption = "Bez DPH (výdejka)(cizí)"
                    .Columns("CastkasDPHCizi_DOD").Header.Caption = "S DPH (výdejka)(cizí)"
                Else
                    .Columns("ID_DOD").Header.Caption = "ID příjemka"
                    .Columns("Cislo_DOD").Header.Caption = "Číslo příjemky"
                    .Columns("Datum_DOD").Header.Caption = "Datum příjemky"
                    .Columns("Castka_DOD").Header.Caption = "Bez DPH (příjemka)"
                    .Columns("CastkasDPH_DOD").Header.Caption = "S DPH (příjemka)"
                    .Columns("CastkaCizi_DOD").Header.Caption = "Bez DPH (příjemka)(cizí)"
                    .Columns("CastkasDPHCizi_DOD").Header.Caption = "S DPH (příjemka)(cizí)"
                End If
                .Columns("Datum_M_DOD").Header.Caption = "Datum výd.(měsíc)"
                .Columns("Datum_Expedice_DOD").Header.Caption = "Datum expedice"
                .Columns("Datum_Fakturace_DOD").Header.Caption = "Datum fakturace"

                ' Dates use day.month.year. In the amount formats the spaces sit between digit
                ' placeholders as thousands separators. Foreign-currency document amounts get
                ' three decimals and the exchange rate gets four, so 25.3 shows as 25.3000.
                .Columns("Datum").Format = "dd.MM.yyyy"
                .Columns("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
                .Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
                .Columns("Datum_DOD").Format = "dd.MM.yyyy"
                .Columns("Datum_Expedice_DOD").Format = "dd.MM.yyyy"
                .Columns("Datum_Fakturace_DOD").Format = "dd.MM.yyyy"
                .Columns("Castka_Zaklad").Format = "# ### ##0.00"
                .Columns("Castka_DPH").Format = "# ### ##0.00"
                .Columns("Castka_Fakturovano").Format = "# ### ##0.00"
                .Columns("Castka").Format = "# ### ##0.00"
                .Columns("Castka_Uhrazena").Format = "# ### ##0.00"
                .Columns("Zbyva_Uhradit").Format = "# ### ##0.00"
                .Columns("Castka_Cizi").Format = "# ### ##0.000"
                .Columns("Castka_Uhrazena_Cizi").Format = "# ### ##0.000"
                .Columns("Zbyva_Uhradit_Cizi").Format = "# ### ##0.000"
                .Columns("Kurz").Format = "#0.0000"
                .Columns("Castka_DOD").Format = "# ### ##0.00"
                .Columns("CastkasDPH_DOD").Format = "# ### ##0.00"
                .Columns("CastkaCizi_DOD").Format = "# ### ##0.00"
                .Columns("CastkasDPHCizi_DOD").Format = "# ### ##0.00"


                .Columns("DruhDokladu").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Datum").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Datum_ZdanPlneni").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Datum_Splatnost").CellAppearance.TextHAlign = HAlign.Center

                .Columns("Mena").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Mena_Cizi").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Kurz").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Castka_Zaklad").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Castka_DPH").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Castka_Fakturovano").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Castka").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Castka_Uhrazena").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Castka_Cizi").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Castka_Uhrazena_Cizi").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Zbyva_Uhradit_Cizi").CellAppearance.TextHAlign = HAlign.Right

                .Columns("Datum_Den").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Datum_Mesic").CellAppearance.TextHAlign = HAlign.Center

                ' Background colours tie related columns together: home-currency amounts and all
                ' stock document sums in PeachPuff, foreign document amounts in Gainsboro, and the
                ' rate and foreign currency in WhiteSmoke.
                .Columns("Castka_Zaklad").CellAppearance.BackColor = Color.PeachPuff
                .Columns("Castka_DPH").CellAppearance.BackColor = Color.PeachPuff
                .Columns("Castka_Fakturovano").CellAppearance.BackColor = Color.PeachPuff
                .Columns("Castka").CellAppearance.BackColor = Color.PeachPuff
                .Columns("Castka_Uhrazena").CellAppearance.BackColor = Color.PeachPuff
                .Columns("Zbyva_Uhradit").CellAppearance.BackColor = Color.PeachPuff
                .Columns("Mena").CellAppearance.BackColor = Color.PapayaWhip
                .Columns("Castka_Cizi").CellAppearance.BackColor = Color.Gainsboro
                .Columns("Castka_Uhrazena_Cizi").CellAppearance.BackColor = Color.Gainsboro
                .Columns("Zbyva_Uhradit_Cizi").CellAppearance.BackColor = Color.Gainsboro
                .Columns("Kurz").CellAppearance.BackColor = Color.WhiteSmoke
                .Columns("Mena_Cizi").CellAppearance.BackColor = Color.WhiteSmoke

                .Columns("Castka_DOD").CellAppearance.TextHAlign = HAlign.Right
                .Columns("CastkasDPH_DOD").CellAppearance.TextHAlign = HAlign.Right
                .Columns("CastkaCizi_DOD").CellAppearance.TextHAlign = HAlign.Right
                .Columns("CastkasDPHCizi_DOD").CellAppearance.TextHAlign = HAlign.Right

                .Columns("Castka_DOD").CellAppearance.BackColor = Color.PeachPuff
                .Columns("CastkasDPH_DOD").CellAppearance.BackColor = Color.PeachPuff
                .Columns("CastkaCizi_DOD").CellAppearance.BackColor = Color.PeachPuff
                .Columns("CastkasDPHCizi_DOD").CellAppearance.BackColor = Color.PeachPuff

                .Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"

                .Columns("Nazev_Firmy").Width = 180
                .Columns("NazevPrijemce").Width = 180
            End With

            ' Each money column gets a summed total in currency format, covering both the document
            ' amounts and the stock document sums.
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Zaklad", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_DPH", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Fakturovano", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Uhrazena", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Uhradit", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Cizi", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Uhrazena_Cizi", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Uhradit_Cizi", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_DOD", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkasDPH_DOD", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkaCizi_DOD", SummaryField.SummaryFormat.Currency)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkasDPHCizi_DOD", SummaryField.SummaryFormat.Currency)

        End With
        ''RESTOREVIZ
        Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "ASDAJKSDJKS456434455654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45")

    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by tool key. The open actions use only the first selected row and
    ''' do nothing when no row is selected.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            ' The document's ID opens it in the issued-documents class for Vydej and the
            ' received-documents class otherwise.
            Case "OpenDoklad"
                If Grd.Selected.Rows.Count > 0 Then
                    If type = Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej Then
                        Core.NETCore.Doklady.Vydane.Doklad.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))
                    Else
                        Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))
                    End If
                End If
            ' Opens the linked stock document by ID_DOD. In the receipt branch, appending an empty
            ' string turns a null cell into text, which Val reads as 0.
            Case "OpenDodList"
                If Grd.Selected.Rows.Count > 0 Then
                    If type = Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej Then
                        Core.NETCore.Warehouse.Vydejka.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_DOD").Value))
                    Else
                        Core.NETCore.Warehouse.Prijemka.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_DOD").Value & ""))
                    End If
                End If
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            ' The access-management window opens only if the user holds Edit access to this kind's
            ' area. The identifier and title passed come from the same kind, matching the check.
            Case "Restrictions"
                If Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID(type), Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Edit, sNAME(type), sNAME(type)) Then
                    Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID(type), sNAME(type), sNAME(type), True, False, True, True, False)
                End If
            ' Reloads with the current year, month and search settings, the same as the button.
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Unlocks the toolbar and search caption once the background load finishes.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        Me.IxlezaCaptionSublist1.Enabled = True
    End Sub

    ''' <summary>
    ''' Locks the toolbar and search caption while a load runs, so their actions cannot start
    ''' another Nacist until Grd_OnAsyncLoadEnd unlocks them.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        Me.IxlezaCaptionSublist1.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads the period currently chosen in cboRok and cboMesic.
    ''' </summary>
    Private Sub btnNacist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNacist.Click
        Nacist()
    End Sub

    ''' <summary>
    ''' A search rebuilds and reloads the whole query, so it passes through SQL_GetTextQry again
    ''' with the sublist's current state.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub
End Class
