' Lists documents from DOKLADY that still have an unpaid or overpaid remainder as of the main
' bar's DateTo, with invoiced, paid and remaining amounts in both currencies. The list can be
' narrowed to one document type, one contact and a minimum remainder. A constructor or a public
' Nacist overload stores the list type, contact and tolerance in fields. The private Nacist then
' builds the SQL from those fields plus the main bar's date and text filters and loads it into
' Grd. The grid's layout and row handlers caption, format and colour the columns, Set_Tlacitka
' keeps the row-dependent buttons in step with the selection, and toolbar actions on selected
' documents reload the list afterwards.
Imports Infragistics.Win.UltraWinTabControl
Public Class frmDRListAccounting

#Region "Deklarace"

    ''' <summary>
    ''' Selects which ID_TypDokladu rows survive in Nacist: Vse adds no type filter, Zavazky keeps
    ''' ID_TypDokladu 1 and Pohledavky keeps 2. The value is also part of the saved grid layout key,
    ''' so each kind keeps its own column arrangement.
    ''' </summary>
    Public Enum TypSeznamu
        Vse
        Zavazky
        Pohledavky
    End Enum

    ''' <summary>
    ''' Assigning Nothing to an enum gives its zero value, so a form that never sets a type behaves
    ''' as Vse.
    ''' </summary>
    Private iTypSeznamu As TypSeznamu = Nothing
    ''' <summary>
    ''' The value -1 means "no contact filter"; any other value makes Nacist keep only rows whose
    ''' ID_Kontakt equals it.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' A value of 0 or less adds no extra filter. A positive value adds a second filter on
    ''' abs(Zbyva) above the fixed 0.009 threshold already in the base query.
    ''' </summary>
    Private iTolerance As Double = 0

    ''' <summary>
    ''' The kind of list shown. The main window reuses an open window only for the same kind.
    ''' </summary>
    Public ReadOnly Property Typ As TypSeznamu
        Get
            Return iTypSeznamu
        End Get
    End Property
    
#End Region

    ''' <summary>
    ''' Builds the list for all contacts with no tolerance, because the contact and tolerance fields
    ''' keep their initial -1 and 0. The search and date columns and grid summaries must be
    ''' registered before Nacist runs, since Nacist reads IFormMainBar1's dates and filters. The
    ''' data is loaded here in the constructor, before the form is shown.
    ''' </summary>
    Public Sub New(ByVal typ As TypSeznamu)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        IFormMainBar1.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        ' The second argument of each AddSearchColumn call names a column of the outer SELECT in
        ' Nacist. Renaming a column there breaks the matching search.
        IFormMainBar1.AddSearchColumn("Dodavatel/odběratel", "NazevFirmy")

        ' These field names match columns of the inner DOKLADY query, which the bar's date filter
        ' is applied to.
        IFormMainBar1.AddDateColumn("Datum vystavení", "Datum")
        IFormMainBar1.AddDateColumn("Datum splatnosti", "Datum_Splatnost")
        IFormMainBar1.AddDateColumn("Datum zdanitelného plnění", "Datum_ZdanPlneni")

        ' RozdilDny is averaged rather than summed, so the footer shows mean days past due, with 3
        ' decimals. The money columns below are plain sums.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Average, "RozdilDny", Core.IxleZaGrid.SummaryField.SummaryFormat.Decimal3)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Fakturovano", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "FakturovanoCizi", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Uhrazeno", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Uhrazeno_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)

        ' A type outside the three enum values leaves the caption at its designer text.
        Select Case typ
            Case TypSeznamu.Vse
                Me.Text = Ixleza.Controls.TSaver.TranslateObject("Závazky & pohledávky - verze pro účetnictví")
            Case TypSeznamu.Zavazky
                Me.Text = Ixleza.Controls.TSaver.TranslateObject("Závazky - verze pro účetnictví")
            Case TypSeznamu.Pohledavky
                Me.Text = Ixleza.Controls.TSaver.TranslateObject("Pohledávky - verze pro účetnictví")
        End Select

        ' Copies the already translated caption to the main bar so both show the same title.
        IFormMainBar1.Text = Me.Text

        ' The type is stored after the captions are set and before Nacist, because Nacist builds
        ' its filter from this field.
        iTypSeznamu = typ

        Call Nacist()

    End Sub

    ''' <summary>
    ''' Same setup as the single-argument constructor, except the list starts filtered to one
    ''' contact. Passing -1 as IDKontakt gives the unfiltered list.
    ''' </summary>
    Public Sub New(ByVal Typ As TypSeznamu, ByVal IDKontakt As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        IFormMainBar1.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        IFormMainBar1.AddSearchColumn("Dodavatel/odběratel", "NazevFirmy")

        IFormMainBar1.AddDateColumn("Datum vystavení", "Datum")
        IFormMainBar1.AddDateColumn("Datum splatnosti", "Datum_Splatnost")
        IFormMainBar1.AddDateColumn("Datum zdanitelného plnění", "Datum_ZdanPlneni")

        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Average, "RozdilDny", Core.IxleZaGrid.SummaryField.SummaryFormat.Decimal3)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Fakturovano", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "FakturovanoCizi", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Uhrazeno", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Uhrazeno_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.PriceDecimal2)

        Select Case Typ
            Case TypSeznamu.Vse
                Me.Text = Ixleza.Controls.TSaver.TranslateObject("Závazky & pohledávky - verze pro účetnictví")
            Case TypSeznamu.Zavazky
                Me.Text = Ixleza.Controls.TSaver.TranslateObject("Závazky - verze pro účetnictví")
            Case TypSeznamu.Pohledavky
                Me.Text = Ixleza.Controls.TSaver.TranslateObject("Pohledávky - verze pro účetnictví")
        End Select

        IFormMainBar1.Text = Me.Text

        iTypSeznamu = Typ
        iIDKontakt = IDKontakt

        Call Nacist()

    End Sub


    ''' <summary>
    ''' Reloads as the given type with every filter reset: tolerance 0 and contact -1. A caller that
    ''' only wants to change the type therefore also loses any contact or tolerance set earlier.
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu)
        iTolerance = 0
        Me.iTypSeznamu = TypSeznamu
        iIDKontakt = -1
        Call Nacist()
        ' Raises InitializeRow again for every loaded row, so the Stav colouring in
        ' Grd_InitializeRow is applied to the new data.
        Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    ''' <summary>
    ''' Overload chosen when the second argument is a Double. An Integer argument binds to the
    ''' IDKontakt overload instead, so a whole-number tolerance must be passed as a Double (for
    ''' example 5.0) to reach this one. The contact filter is cleared.
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu, ByVal Tolerance As Double)
        iTolerance = Tolerance
        Me.iTypSeznamu = TypSeznamu
        iIDKontakt = -1
        Call Nacist()
        Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    ''' <summary>
    ''' Filters to one contact and clears the tolerance. Passing -1 here is equivalent to
    ''' Nacist(TypSeznamu).
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu, ByVal IDKontakt As Integer)
        iTolerance = 0
        Me.iTypSeznamu = TypSeznamu
        Me.iIDKontakt = IDKontakt
        Call Nacist()
        Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    ''' <summary>
    ''' The only public entry that sets all three filters at once. Each field is overwritten, so
    ''' nothing set by an earlier call carries over.
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu, ByVal IDKontakt As Integer, ByVal Tolerance As Double)
        iTolerance = Tolerance
        Me.iTypSeznamu = TypSeznamu
        Me.iIDKontakt = IDKontakt
        Call Nacist()
        Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
    End Sub

    ''' <summary>
    ''' Builds and runs one nested query from the current field values, IFormMainBar1's date range,
    ''' DateTo and search text. Each filter wraps the previous query as a derived table. Errors go
    ''' to the shared handler. The toolbar state is refreshed in Finally, so button states match the
    ''' grid even when loading fails.
    ''' </summary>
    Private Sub Nacist()

        Try

            ' The inner query takes DOKLADY rows passed through the bar's date filter. It keeps
            ' ID_DruhDokladu 1 or 8 and ID_TypDokladu 1 or 2, and drops storno rows, treating a
            ' null Je_Storno as 0. It then left-joins per-document payment totals, offset counts,
            ' factoring, code lists, contact name, state group, both currencies and the centre. A
            ' document without payments gets 0 for Uhrazeno through isnull. For example, Castka
            ' 1000 with 400 paid gives Zbyva 600.
            Dim qr As String = ""
            ' Only payments dated on or before DateTo at 00:00:00 are summed, so a payment stamped
            ' later that day is left out. The list is a snapshot as of DateTo. Stav and IDStav
            ' compare the due date with that same midnight: later gives 0, earlier gives 1, and
            ' equal or null gives -1. RozdilDny counts days from the due date to today and
            ' RozdilDnyDateTo counts to DateTo. For example, due on the 10th with DateTo the 15th
            ' gives 5, and a negative value means not yet due. The outer WHERE drops rows with
            ' abs(Zbyva) below 0.009.
            qr = "                                                                                                        " & _
                 "SELECT " & _
                 "        ID,                                                      		" & _
                 "        IDZapocet,                                                     		" & _
                 "        IDFactoring,                                                     		" & _
                 "        IDBalikPohledavek,                                                     		" & _
                 "        ID_TypDokladu,                " & _
                 "IDTyp ,                                                     		" & _
                 "        IDStav ,                                                     		" & _
                 "        ID_Kontakt ," & _
                 "                                                            " & _
                 "        Cislo_Interni,                                     		" & _
                 "        Cislo_Dokladu ,                                                     		" & _
                 "        Datum ,                                                     		" & _
                 "        Datum_Splatnost,                                                      		" & _
                 "        Datum_ZdanPlneni,                                                      		" & _
                 "        TypDokladu," & _
                 "                                                            " & _
                 "        DruhDokladu ,                                                     		" & _
                 "        NazevFirmy,                                                      		" & _
                 "        SkupinaStatu,                                                     		" & _
                 "        RozdilDny,                                                      		" & _
                 "        RozdilDnyDateTo,                                                      		" & _
                 "        Mena,                                                      		" & _
                 "        MenaCizi,                                                      		" & _
                 "        Fakturovano ,                                                     		" & _
                 "        FakturovanoCizi ,                                                     		" & _
                 "        Uhrazeno ,                                                     		" & _
                 "        Uhrazeno_Cizi ,                                                     		" & _
                 "        Zbyva,                                                     		" & _
                 "        Zbyva_Cizi,                                                     		" & _
                 "        Stav,                                                     " & _
                 "                                                                " & _
                 "                                        		" & _
                 "        Zapocet,                                                     		" & _
                 "        Factoring,                                                     		" & _
                 "        BalikPohledavek ,                                                    " & _
                 "				Stredisko FROM " & _
                 "(                                                                " & _
                 "    SELECT 		DOKLADY.ID,                                                      		" & _
                 "        DOKLADY.Cislo_Dokladu ,                                                     		" & _
                 "        DOKLADY.Cislo_Interni ,                                                     		" & _
                 "        DOKLADY.ID_TypDokladu ,                                                     		" & _
                 "        DOKLADY.ID_Kontakt ,                                                     		" & _
                 "        DOKLADY.Datum ,                                                     		" & _
                 "        DOKLADY.Datum_Splatnost,                                                      		" & _
                 "        DOKLADY.Datum_ZdanPlneni,                                                      		" & _
                 "        DOKLADY_CIS_Typy.Nazev as TypDokladu," & _
                 "                                                                                                          		" & _
                 "        Mena.Val_4 as Mena,                                                      		" & _
                 "        MenaCizi.Val_4 as MenaCizi,                                                      		" & _
                 "        CASE                                                      		" & _
                 "        WHEN  DOKLADY.ID_DruhDokladu = 8 and DOKLADY.ID_TypDokladu=2 THEN                                                     " & _
                 "			            CASE WHEN DOKLADY.Datum_Prijeti is null THEN                                                     " & _
                 "				            DOKLADY_CIS_Druhy.Nazev  + ' - nepotvrzený'                                                     " & _
                 "			            ELSE                                                     " & _
                 "				            DOKLADY_CIS_Druhy.Nazev  + ' - potvrzený'                                                     " & _
                 "			            END                                                     		" & _
                 "        ELSE                                                     " & _
                 "			            DOKLADY_CIS_Druhy.Nazev                                                      		" & _
                 "        END as 	DruhDokladu ,                                                                                                         		" & _
                 "        v_KONTAKTY_Nazev.Nazev as NazevFirmy,                                                      		" & _
                 "        a_Ciselnik_CIS_SkupinyStatu.Nazev as SkupinaStatu,                                                                                                         		" & _
                 "        DATEDIFF(day, DOKLADY.Datum_Splatnost, getdate())  as RozdilDny,                                                      		" & _
                 "        DATEDIFF(day, DOKLADY.Datum_Splatnost,'" & Format(IFormMainBar1.DateTo, "dd.MM.yyyy") & " 00:00:00')  as RozdilDnyDateTo,                                                                                                          		" & _
                 "        isnull(DOKLADY.Castka,0) as Fakturovano ,                                                     		" & _
                 "        isnull(DOKLADY.Castka_Cizi,0) as FakturovanoCizi ,                                                     		" & _
                 "        isnull(DOKLADY_Uhrady.Castka,0) as Uhrazeno ,                                                     		" & _
                 "        isnull(DOKLADY_Uhrady.Castka_Cizi,0) as Uhrazeno_Cizi ,                                                     		" & _
                 "        isnull(DOKLADY.Castka,0) - isnull(DOKLADY_Uhrady.Castka,0) as Zbyva,                                                     		" & _
                 "        isnull(DOKLADY.Castka_Cizi,0) - isnull(DOKLADY_Uhrady.Castka_Cizi,0) as Zbyva_Cizi,                                                                                                         		" & _
                 "        CASE                                                     		" & _
                 "        WHEN DOKLADY.Datum_Splatnost>'" & Format(IFormMainBar1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN                                                                        'Před splatností'                                                     		" & _
                 "        WHEN DOKLADY.Datum_Splatnost<'" & Format(IFormMainBar1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN                                                                        'Po splatnost'                                                     		" & _
                 "        ELSE                                                                        'Nelze určit'			                                                     		" & _
                 "        END as Stav,                                                     		" & _
                 "        CASE                                                     		" & _
                 "        WHEN DOKLADY.Datum_Splatnost>'" & Format(IFormMainBar1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN                                                                        0                                                     		" & _
                 "        WHEN DOKLADY.Datum_Splatnost<'" & Format(IFormMainBar1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN                                                                        1                                                     		" & _
                 "        ELSE                                                                        -1			                                                     		" & _
                 "        END as IDStav,                                                                                                          		" & _
                 "        CASE                                                      		" & _
                 "        WHEN DOKLADY.ID_TypDokladu=1 then                                                     " & _
                 "			        CASE                                                      " & _
                 "			        WHEN (isnull(DOKLADY.Castka,0))>(isnull(DOKLADY_Uhrady.Castka,0)) THEN                                                                            'Závazek'                                                     " & _
                 "			        WHEN (isnull(DOKLADY.Castka,0))<(isnull(DOKLADY_Uhrady.Castka,0)) THEN                                                                            'Pohledávka (přeplaceno)'                                                     " & _
                 "			        WHEN (isnull(DOKLADY.Castka,0))=(isnull(DOKLADY_Uhrady.Castka,0)) THEN                                                                            'Uhrazeno'                                                     " & _
                 "			        END                                                     		" & _
                 "        WHEN DOKLADY.ID_TypDokladu=2 then                                                     " & _
                 "			        CASE                                                      " & _
                 "			        WHEN (isnull(DOKLADY.Castka,0))<(isnull(DOKLADY_Uhrady.Castka,0)) THEN                                                                            'Pohledávka'                                                     " & _
                 "			        WHEN (isnull(DOKLADY.Castka,0))>(isnull(DOKLADY_Uhrady.Castka,0)) THEN                                                                            'Závazek (přeplaceno)'                                                     " & _
                 "			        WHEN (isnull(DOKLADY.Castka,0))=(isnull(DOKLADY_Uhrady.Castka,0)) THEN                                                                            'Uhrazeno'                                                     " & _
                 "			        END                                                     		" & _
                 "        ELSE                                                                        'Těžko říct'                                                     		" & _
                 "        END as Typ ,                                                                                                          		" & _
                 "        DOKLADY.ID_TypDokladu as IDTyp,                                                                                                         		" & _
                 "        isnull(DOKLADY_Zapocty.ID,-1) as IDZapocet,                                                     		" & _
                 "        isnull(DOKLADY_Factoring.ID,-1) as IDFactoring,                                                     		" & _
                 "        isnull(DOKLADY.ID_Pohledavka,-1) as IDBalikPohledavek,                                                                                                         " & _
                 "		CASE WHEN isnull(DOKLADY_Zapocty.ID,0) = 0 THEN 'NE' ELSE 'ANO' END as Zapocet,                                                     " & _
                 "		CASE WHEN isnull(DOKLADY_Factoring.ID,-1) = -1 THEN 'NE' ELSE 'ANO' END as Factoring,                                                     " & _
                 "		CASE WHEN isnull(DOKLADY.ID_Pohledavka,-1) = -1 THEN 'NE' ELSE 'ANO' END as BalikPohledavek,                                                     " & _
                 "				PROVOZOVNY_CIS_Strediska.Number + ' ' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko" & _
                 "                                                     FROM 	" & _
                 "(SELECT * FROM (SELECT * from (SELECT * from (" & IFormMainBar1.SQL_GetDateQry("SELECT * FROM DOKLADY") & ") DOKLADY where ID_DruhDokladu=1 OR ID_DruhDokladu=8 )DOKLADY where ID_TypDokladu=1 OR ID_TypDokladu=2) DOKLADY WHERE isnull(Je_Storno,0)=0 ) DOKLADY" & _
                 "                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		(SELECT ID_Doklad, SUM(Castka) as Castka,SUM(Castka_Cizi) as Castka_Cizi FROM (SELECT * FROM DOKLADY_Uhrady where Datum<='" & Format(IFormMainBar1.DateTo, "dd.MM.yyyy") & " 00:00:00') DOKLADY_Uhrady GROUP BY ID_Doklad ) DOKLADY_Uhrady                                                      " & _
                 "		 ON DOKLADY.ID=DOKLADY_Uhrady.ID_Doklad                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		(SELECT Count(ID) as ID , ID_Doklad FROM DOKLADY_Zapocty with (nolock) GROUP BY ID_Doklad) DOKLADY_Zapocty ON DOKLADY_Zapocty.ID_Doklad=DOKLADY.ID                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		DOKLADY_Factoring ON DOKLADY_Factoring.ID_Doklad=DOKLADY.ID                                                                                                         " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		DOKLADY_CIS_Typy ON DOKLADY_CIS_Typy.ID=DOKLADY.ID_TypDokladu                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID=DOKLADY.ID_DruhDokladu                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		v_KONTAKTY_Nazev ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		SYSTEM_Kontakty ON DOKLADY.ID_Kontakt=SYSTEM_Kontakty.ID                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		a_Ciselnik_Staty_Skupiny ON a_Ciselnik_Staty_Skupiny.ID_Stat=SYSTEM_Kontakty.Stat                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		a_Ciselnik_CIS_SkupinyStatu ON a_Ciselnik_CIS_SkupinyStatu.ID=a_Ciselnik_Staty_Skupiny.ID_Skupina" & _
                 "                                                                                                          " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		a_Ciselnik Mena ON Mena.ID=DOKLADY.ID_Mena                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		a_Ciselnik MenaCizi ON MenaCizi.ID=DOKLADY.ID_Mena_Cizi                                                     " & _
                 "		LEFT OUTER JOIN                                                     " & _
                 "		PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY.ID_Stredisko" & _
                 "  		                                                                     ) DTBL WHERE  abs(Zbyva)>=0.009 " & _
                 "		                                                                                                                                             " & _
                 "                          "


            ' Filters are wrapped in a fixed order: tolerance, then type, then contact, then
            ' search text, then ordering. Each one wraps the previous query, and every WHERE
            ' refers to columns of the outer SELECT list above.
            Dim strTolerance As String
            strTolerance = ""
            If iTolerance > 0 Then
                ' InvariantCulture makes the tolerance use a dot as the decimal separator,
                ' whatever the user's locale. For example, 1.5 becomes "abs(Zbyva)>=1.5" and keeps
                ' rows at least 1.5 away from zero in either direction.
                strTolerance = " WHERE  abs(Zbyva)>=" & iTolerance.ToString(System.Globalization.CultureInfo.InvariantCulture) & " "
                qr = "SELECT * from (" & qr & ") DTBLKONTAKT " & strTolerance
            End If
            ' Vse matches no Case, so no type filter is added and both ID_TypDokladu 1 and 2
            ' remain.
            Select Case iTypSeznamu
                Case TypSeznamu.Pohledavky
                    qr = "SELECT * from (" & qr & ") DTBLKONTAKT WHERE ID_TypDokladu=" & 2
                Case TypSeznamu.Zavazky
                    qr = "SELECT * from (" & qr & ") DTBLKONTAKT WHERE ID_TypDokladu=" & 1
            End Select

            Dim strKontakt As String
            strKontakt = ""
            ' Any contact other than -1 is matched exactly, so an ID with no open documents gives
            ' an empty grid rather than an error.
            If iIDKontakt <> -1 Then
                strKontakt = " WHERE  ID_Kontakt=" & iIDKontakt & " "
                qr = "SELECT * from (" & qr & ") DTBLKONTAKT " & strKontakt
            End If

            ' The main bar adds its text-search condition around the assembled query, after every
            ' other filter.
            qr = IFormMainBar1.SQL_GetTextQry(qr)
            ' Ordering is applied outermost so no wrapping layer discards it. Higher IDs come
            ' first.
            qr = "SELECT * from (" & qr & ") DTBLORDER ORDER BY ID Desc "

            ' The second argument is passed as True on every load from this form.
            Grd.LoadData(qr, True)


        Catch ex As Exception
            ' Failures are handed to the shared error handler and are not rethrown, so the form
            ' stays open with its previous grid contents.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Set_Tlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' Runs when Grd builds its layout for loaded data. It sets captions, formats, alignment,
    ''' order, colours and widths, then applies the saved layout, then rewrites the two
    ''' day-difference captions. Columns other than the first eight are looked up by name, so each
    ''' name must stay in Nacist's outer SELECT or this handler throws and reports through the error
    ''' handler.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            ' Three header lines leave room for the day-difference captions, which are built from
            ' three lines below.
            e.Layout.Bands(0).ColHeaderLines = 3
            ' Hides columns by position. With the current outer SELECT order, indexes 0 to 7 are
            ' ID, IDZapocet, IDFactoring, IDBalikPohledavek, ID_TypDokladu, IDTyp, IDStav and
            ' ID_Kontakt. Reordering the SELECT list changes which columns are hidden.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True

            ' Captions come from the localized string table by index. Two-part captions are joined
            ' with a newline to fill the extra header lines.
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(77)
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.Caption = Translator.LocalizedString(78)


            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(79) & vbNewLine & Translator.LocalizedString(80)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(81) & vbNewLine & Translator.LocalizedString(82)
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.Caption = Translator.LocalizedString(83) & vbNewLine & Translator.LocalizedString(84)

            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(85) & vbNewLine & Translator.LocalizedString(86)
            Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").Header.Caption = Translator.LocalizedString(87)
            Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").Header.Caption = Translator.LocalizedString(88)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(91)
            Grd.DisplayLayout.Bands(0).Columns("MenaCizi").Header.Caption = Translator.LocalizedString(92) & vbNewLine & Translator.LocalizedString(93)


            Grd.DisplayLayout.Bands(0).Columns("Fakturovano").Header.Caption = Translator.LocalizedString(94) & vbNewLine & Translator.LocalizedString(95)
            Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").Header.Caption = Translator.LocalizedString(96) & vbNewLine & Translator.LocalizedString(97)
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.Caption = Translator.LocalizedString(98)
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").Header.Caption = Translator.LocalizedString(99) & vbNewLine & Translator.LocalizedString(100)
            Grd.DisplayLayout.Bands(0).Columns("Zbyva").Header.Caption = Translator.LocalizedString(101) & vbNewLine & Translator.LocalizedString(102)
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").Header.Caption = Translator.LocalizedString(103) & vbNewLine & Translator.LocalizedString(104)

            Grd.DisplayLayout.Bands(0).Columns("Stav").Header.Caption = Translator.LocalizedString(105) & vbNewLine & Translator.LocalizedString(106)

            Grd.DisplayLayout.Bands(0).Columns("Zapocet").Header.Caption = Translator.LocalizedString(107)
            Grd.DisplayLayout.Bands(0).Columns("Factoring").Header.Caption = Translator.LocalizedString(108)
            Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").Header.Caption = Translator.LocalizedString(109) & vbNewLine & Translator.LocalizedString(110)


            ' An empty format leaves text columns as loaded. Day counts use "#0" and money uses a
            ' grouped two-decimal pattern.
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("RozdilDny").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("RozdilDnyDateTo").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Fakturovano").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Stav").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Zapocet").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Factoring").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").Format = ""


            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("RozdilDny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("RozdilDnyDateTo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Zapocet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Factoring").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' Sets the column order: identifiers and dates first, then partner and document kind,
            ' then state, then home-currency amounts followed by their currency. Foreign-currency
            ' amounts follow with their currency, and the offset, factoring and package flags and
            ' the state group come last.
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("RozdilDny").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("RozdilDnyDateTo").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("Stav").Header.VisiblePosition = 10
            Grd.DisplayLayout.Bands(0).Columns("Fakturovano").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("Zbyva").Header.VisiblePosition = 13
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 14
            Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").Header.VisiblePosition = 15
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").Header.VisiblePosition = 16
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").Header.VisiblePosition = 17
            Grd.DisplayLayout.Bands(0).Columns("MenaCizi").Header.VisiblePosition = 18
            Grd.DisplayLayout.Bands(0).Columns("Zapocet").Header.VisiblePosition = 19
            Grd.DisplayLayout.Bands(0).Columns("Factoring").Header.VisiblePosition = 20
            Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").Header.VisiblePosition = 21
            Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").Header.VisiblePosition = 22

            ' Home-currency amounts share one background and foreign-currency amounts another,
            ' with each currency code column shaded differently from its amounts.
            Grd.DisplayLayout.Bands(0).Columns("Fakturovano").CellAppearance.BackColor = Color.NavajoWhite
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.BackColor = Color.NavajoWhite
            Grd.DisplayLayout.Bands(0).Columns("Zbyva").CellAppearance.BackColor = Color.NavajoWhite

            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.BackColor = Color.PeachPuff
            Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").CellAppearance.BackColor = Color.WhiteSmoke
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").CellAppearance.BackColor = Color.WhiteSmoke
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").CellAppearance.BackColor = Color.WhiteSmoke

            Grd.DisplayLayout.Bands(0).Columns("MenaCizi").CellAppearance.BackColor = Color.Silver

            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("MenaCizi").Width = 45
            ' Applies the user's saved layout for this list type. Because iTypSeznamu is part of
            ' the key, each enum value has its own stored arrangement. Settings made above act as
            ' defaults that this call may override.
            CtlVzhled1.GridLayout.LoadVzhled(Grd, "ZAVAZKY_POHLEDAVKY_V_07_2015_36" & iTypSeznamu)


            ' Set after the saved layout is applied, so this caption with today's date is the last
            ' written. It matches what RozdilDny was computed against.
            Grd.DisplayLayout.Bands(0).Columns("RozdilDny").Header.Caption = Translator.LocalizedString(89) & vbNewLine & Translator.LocalizedString(90) & vbNewLine & " k " & Format(Now, "dd.MM.yyyy")

            ' Uses the same DateTo as the SQL, so the header states the date that RozdilDnyDateTo
            ' and the payment cut-off refer to.
            Grd.DisplayLayout.Bands(0).Columns("RozdilDnyDateTo").Header.Caption = Translator.LocalizedString(89) & vbNewLine & Translator.LocalizedString(90) & vbNewLine & " k " & Format(IFormMainBar1.DateTo, "dd.MM.yyyy")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    ''' <summary>
    ''' Colours only the Stav cell from the hidden IDStav value: DarkGray for -1 (undetermined),
    ''' Green for 0 (due date after DateTo) and Crimson for 1 (due date before DateTo). Val on an
    ''' empty value gives 0, so a row without IDStav would show green.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending "" turns a null cell value into an empty string before Val, so no
            ' conversion error occurs for DBNull.
            Select Case Val(e.Row.Cells("IDStav").Value & "")
                Case -1
                    e.Row.Cells("Stav").Appearance.ForeColor = Color.DarkGray
                Case 0
                    e.Row.Cells("Stav").Appearance.ForeColor = Color.Green
                Case 1
                    e.Row.Cells("Stav").Appearance.ForeColor = Color.Crimson
            End Select

        Catch ex As Exception

        End Try
    End Sub

#Region "Toolbar"

    ''' <summary>
    ''' Enables Edit, Kontakt and mn_Uhrady only while at least one row is selected. Their click
    ''' handlers read Selected.Rows(0) without checking, so these buttons must stay disabled when
    ''' nothing is selected. Export, reload and the bulk tools are not touched here.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Kontakt").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Kontakt").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selection can change through the keyboard, so the button state is recomputed after each key
    ''' press in the grid.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Recomputes button state after a mouse click, which is how most row selections are made.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. Single-row actions use the first selected row. Bulk
    ''' actions loop over every selected row, raise progress for each, then reload the list so
    ''' changed amounts and states show. Any exception goes to the shared handler, and rows already
    ''' processed in a loop stay processed.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Edit"
                    ' The document ID is passed as a string, built with & "" so a null value
                    ' becomes empty rather than throwing.
                    Core.NETCore.Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID").Value & "")
                Case "Export"
                    ' The grid is exported only when the permission check returns True. Otherwise
                    ' the click ends without a message from this code.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(171) = False Then Exit Sub
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    ' Reloads with the current fields, so the type, contact and tolerance filters
                    ' stay as they were.
                    Call Nacist()
                Case "mn_Uhrady"
                    Core.Uhrady.Uhrada.UHRADY_Show(Grd.Selected.Rows(0).Cells("ID").Value & "")
                Case "Kontakt"
                    ' Opens the partner from the hidden ID_Kontakt column. The second argument
                    ' combines this method's module and method name.
                    Core.NETCore.Partneri.Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value, System.Reflection.MethodBase.GetCurrentMethod.Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod.Name.ToString)
                Case "Generate_Prikaz"
                    ' The list is reloaded only when Add reports a positive result for the
                    ' selected IDs. Otherwise the grid is left as is.
                    If Core.NETCore.Banka.BankovniPrikaz.GetInterface.Add(Grd.SelectedIDs) > 0 Then Nacist()

                Case "Clear_VeZpracov"
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(231) = False Then Exit Sub
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        ' Assigning through the StavZavazku property sets each selected document
                        ' to NeniVeZpracovani one at a time. The progress call reports the current
                        ' index against the total selected.
                        Core.NETCore.Doklady.UniversalController.StavZavazku(Grd.Selected.Rows(i).Cells("ID").Value) = Core.NETCore.Doklady.UniversalController.StavyZavazku.NeniVeZpracovani
                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i, "Změna stavu zpracování dokladu")
                    Next
                    ' The parameterless call runs once after the loop, following the per-row
                    ' progress calls.
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
                    Nacist()

                Case "Dorovnat_HalVyrov"
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(233) = False Then Exit Sub

                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        ' Dorovnat is called once per selected document ID, in selection order,
                        ' before the list is reloaded.
                        Core.Uhrady.Uhrada.Dorovnat(Grd.Selected.Rows(i).Cells("ID").Value)
                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, i, "Dorovnáhí úhrad dokladů")
                    Next
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
                    Nacist()

            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Walks DOKLADY rows with ID_TypDokladu 1, a Je_Uhrazeno of 0 or null, and Datum before the
    ''' fixed cut-off in the query. For each row whose remaining amount is above zero, it creates a
    ''' payment for exactly that remainder, dated with the document's own Datum. Rows already
    ''' settled or overpaid are skipped.
    ''' </summary>
    Private Sub UhraditPrijateDoklady()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from DOKLADY WHERE " & _
                "     ID_TypDokladu=1 AND " & _
                "           isnull(Je_Uhrazeno,0)=0 AND " & _
                "           Datum<'01.01.2005 00:00:01'", _
                Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

        Dim x As Core.NETCore.Doklady.UniversalController.CastkaDokladu
        While Not rs.EOF
            ' The remainder is read per document through Castka rather than from the recordset, so
            ' it reflects all recorded payments at this moment.
            x = Core.NETCore.Doklady.UniversalController.Castka(Val(rs("ID").Value & ""))
            If x.Castka_ZbyvaUhradit > 0 Then
                ' The payment is created in the document's foreign currency ID taken from x, for
                ' x.Castka_ZbyvaUhradit. For example, a document with 250 left gets a single 250
                ' payment.
                Core.Uhrady.Uhrada.Create(rs("ID").Value, -1, Core.NETCore.Payments.Enums.PaymentDocTypes.Prijem, 1, x.IDMenaCizi, x.Castka_ZbyvaUhradit, Core.DateTime.mdDateTime.DateTimeFromString(rs("Datum").Value & ""), "Dodatečně vytvořená úhrada pro vyrovnání závazků", True, -1, False)
            End If
            rs.MoveNext()
        End While

        ' The recordset is closed after the loop, and the parameterless progress call follows.
        rs.Close()
        rs = Nothing
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' Every search from the main bar reloads with the current fields, so the type, contact and
    ''' tolerance filters are kept while dates and search text change.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Call Nacist()
    End Sub

    
End Class
