' Loads lists of open liabilities and receivables into an Infragistics grid on a user control. A
' caption panel supplies the date range and the text search. A public Nacist overload stores the
' list type, an optional partner and an optional minimum remaining amount in three fields. The
' private Nacist then composes a SQL Server query from nested derived tables, and hands the two k
' úhradě types to Nacist2. Both loaders add tolerance, partner, type, search and role layers in
' that order, sort by ID descending and start an asynchronous grid load. Grid events format
' columns and colour rows, and toolbar commands act on the selected rows.
Option Strict Off

Imports Core
Imports Core.NETCore.Doklady
Imports System.Reflection
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.UserInterface
Imports Core.Uhrady

''' <summary>
''' Every reload reads iTypSeznamu, iIDKontakt and iTolerance rather than taking arguments. The
''' refresh tool, the caption search, the find handler and the post-action reloads therefore repeat
''' whatever the last public Nacist overload set.
''' </summary>
Public Class Zavazky
    Inherits UserControl

#Region "Enumy, Proměnné, Konstruktor"

    ''' <summary>
    ''' The members take the integers 0 to 4 in declaration order. Besides choosing captions and
    ''' filters, CInt of the value is appended to the saved grid layout key. Reordering or inserting
    ''' members would therefore make a list load the layout saved under another list's number.
    ''' </summary>
    Public Enum TypSeznamu
        Vse
        Zavazky
        Pohledavky
        ZavazkykUhrade
        PohledavkykUhrade
    End Enum

    ''' <summary>
    ''' Starts as Vse until a public Nacist overload runs. Grd_InitializeLayout also reads it to
    ''' decide which columns exist and which to hide, so it must be set before the grid receives
    ''' data.
    ''' </summary>
    Private iTypSeznamu As TypSeznamu = TypSeznamu.Vse
    ''' <summary>
    ''' A value of -1 means no partner filter. Both loaders filter on any other value, including 0.
    ''' The partner caption, by contrast, appears only for values above 0.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' This is the minimum absolute remaining amount, and 0 adds no condition. Nacist applies it
    ''' only when it is above 0, while Nacist2 applies it whenever it is not 0.
    ''' </summary>
    Private iTolerance As Double = 0

    ''' <summary>
    ''' Seeds the caption panel's date range, then registers the columns the panel can search or
    ''' filter by date. The second argument of each registration is a column name of the query
    ''' result, so it has to match an alias produced by the SELECT that is loaded.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The configured start date and the current moment become DateFrom and DateTo. Both
        ' loaders format these into their SQL as dd.MM.yyyy, and payments are also cut off
        ' relative to DateTo.
        If Not Me.DesignMode Then
            Me.IxlezaCaption1.DateFrom = Core.Config.[Global].Documents.Output.O.DebtPackagesStartDate
            Me.IxlezaCaption1.DateTo = Now
        End If

        ' Cislo_Dokladu and NazevFirmy are produced by both loaders' SELECT lists, so these text
        ' searches work for every list type.
        Me.IxlezaCaption1.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        Me.IxlezaCaption1.AddSearchColumn("Dodavatel/odběratel", "NazevFirmy")
        ' Datum and Datum_Splatnost appear in both result sets. Datum_ZdanPlneni appears only in
        ' the Nacist query.
        Me.IxlezaCaption1.AddDateColumn("Datum vystavení", "Datum")
        Me.IxlezaCaption1.AddDateColumn("Datum splatnosti", "Datum_Splatnost")
        Me.IxlezaCaption1.AddDateColumn("Datum zdanitelného plnění", "Datum_ZdanPlneni")

        ' No rows are loaded or selected yet, so this starts Edit, Kontakt and mn_Uhrady disabled.
        Set_Tlacitka()
    End Sub

#End Region

#Region "Public Metody pro Nácitání"

    ''' <summary>
    ''' Every overload writes all three fields. Any field it does not take is reset to its neutral
    ''' value, -1 for the partner and 0 for the tolerance. As a result, a partner or tolerance from
    ''' a previous call does not carry into the new list.
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu)
        Me.iTolerance = 0
        Me.iTypSeznamu = TypSeznamu
        Me.iIDKontakt = -1
        Nacist()
    End Sub

    ''' <summary>
    ''' The tolerance is later written with the invariant culture, so 0.5 reaches the SQL as 0.5
    ''' whatever the current culture's decimal separator is.
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu, ByVal Tolerance As Double)
        Me.iTolerance = Tolerance
        Me.iTypSeznamu = TypSeznamu
        Me.iIDKontakt = -1
        Nacist()
    End Sub

    ''' <summary>
    ''' Pass an ID above 0 to get both the partner filter and the partner caption. An ID of 0 still
    ''' filters on ID_Kontakt=0 but keeps the generic caption.
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu, ByVal IDKontakt As Integer)
        Me.iTolerance = 0
        Me.iTypSeznamu = TypSeznamu
        Me.iIDKontakt = IDKontakt
        Nacist()
    End Sub

    ''' <summary>
    ''' This overload combines a partner filter with a tolerance, so both layers are added to the
    ''' query.
    ''' </summary>
    Public Sub Nacist(ByVal TypSeznamu As TypSeznamu, ByVal IDKontakt As Integer, ByVal Tolerance As Double)
        Me.iTolerance = Tolerance
        Me.iTypSeznamu = TypSeznamu
        Me.iIDKontakt = IDKontakt
        Nacist()
    End Sub

#End Region

#Region "Nacist"

    ''' <summary>
    ''' Sets the caption, then either delegates to Nacist2 or builds the Vse, Zavazky or Pohledavky
    ''' query. The query is built inside out. A base SELECT comes first, and each later restriction
    ''' wraps the previous text as a derived table with its own WHERE. Because every layer only adds
    ''' a WHERE over SELECT *, the base SELECT's column list is what finally reaches the grid and
    ''' its layout handler.
    ''' </summary>
    Private Sub Nacist()
        ' Any exception while building the text or starting the load goes to
        ' ErrorHandler.HandleErr. The cursor reset after End Try still runs in that case.
        Try

            ' IDTyp classifies each document from ID_TypDokladu, ID_DruhDokladu, StornoDoklad and
            ' how its amount compares with its summed payments. It is 1 for the liability side, 2
            ' for the receivable side, 0 when fully paid and -1 when no branch matches. Type 1
            ' compares signed values, so Castka 1 000 with 400 paid gives 1, and Castka -500 with
            ' nothing paid gives 2 because -500 < 0. Type 2 compares absolute values and reverses
            ' direction for druh 8 or a storno document. Typ holds the matching text label.
            Dim SQLdealcision As String
            ' The partner branch looks up the name through Partner.Nazev with the stored ID. It
            ' covers only Vse, Zavazky and Pohledavky, each with a caption and a description.
            If Me.iIDKontakt > 0 Then
                Select Case Me.iTypSeznamu
                    Case TypSeznamu.Vse
                        Me.IxlezaCaption1.Caption = "Závazky & pohledávky partnera: " & Core.NETCore.Partneri.Partner.Nazev(Me.iIDKontakt)
                        Me.IxlezaCaption1.Description = "Přehled závazků a pohledávek partnera."
                    Case TypSeznamu.Zavazky
                        Me.IxlezaCaption1.Caption = "Závazky partnera: " & Core.NETCore.Partneri.Partner.Nazev(Me.iIDKontakt)
                        Me.IxlezaCaption1.Description = "Přehled závazků partnera."
                    Case TypSeznamu.Pohledavky
                        Me.IxlezaCaption1.Caption = "Pohledávky partnera: " & Core.NETCore.Partneri.Partner.Nazev(Me.iIDKontakt)
                        Me.IxlezaCaption1.Description = "Přehled pohledávek partnera."
                End Select
            Else
                ' These are the captions used without a partner. The k úhradě types are captioned
                ' here and keep that caption when Nacist2 takes over.
                Select Case Me.iTypSeznamu
                    Case TypSeznamu.Vse : Me.IxlezaCaption1.Caption = "Seznam závazků & pohledávek"
                    Case TypSeznamu.Zavazky : Me.IxlezaCaption1.Caption = "Seznam závazků"
                    Case TypSeznamu.ZavazkykUhrade : Me.IxlezaCaption1.Caption = "Seznam závazků k úhradě"
                    Case TypSeznamu.PohledavkykUhrade : Me.IxlezaCaption1.Caption = "Seznam pohledávek k úhradě"
                    Case TypSeznamu.Pohledavky : Me.IxlezaCaption1.Caption = "Seznam pohledávek"
                End Select
            End If

            ' The two k úhradě types are routed to Nacist2, which builds its own wider query. The
            ' other three types continue to the query below.
            Select Case Me.iTypSeznamu
                ' Exit Sub leaves from inside the Try, which skips the Set_Tlacitka call and the
                ' cursor reset in this method. Nacist2 performs both itself before returning.
                Case TypSeznamu.PohledavkykUhrade : Nacist2() : Exit Sub
                Case TypSeznamu.ZavazkykUhrade : Nacist2() : Exit Sub
                ' Stav and IDStav compare Datum_Splatnost with DateTo at 00:00:00. A later date
                ' gives 0 and 'Před splatností', an earlier one gives 1. An exact match or a NULL
                ' due date gives -1. The literal is written as dd.MM.yyyy, so the server session
                ' must read that order. RozdilDny counts days from the due date to the server's
                ' current date, is positive once overdue, and does not depend on DateTo.
                Case Else
                    ' Documents come from IxlezaCaption1's date query, narrowed to
                    ' ID_DruhDokladu 1 or 8 and ID_TypDokladu 1 or 2, excluding Je_Storno
                    ' (NULL counts as 0). Payments and offsets are summed per document before
                    ' the join; the offset subquery's ID is a count, so IDZapocet holds the
                    ' number of offset rows, or -1 when there are none. Zbyva is
                    ' abs(abs(Castka) - abs(paid)): 1 000 invoiced with 1 200 paid gives 200,
                    ' the same as 200 still open, so only IDTyp tells the direction. The final
                    ' abs(Zbyva) >= 0.009 drops remainders below one hundredth.
                    SQLdealcision = ""
                    ' The outer SELECT turns the unsigned inner amounts into signed ones: rows
                    ' with IDTyp 2 keep their sign, and all others are negated. A liability with
                    ' Fakturovano 1 000 and Uhrazeno 400 shows -1 000, -400 and Zbyva -600, while
                    ' a receivable shows the same figures positive. Payments are summed only up to
                    ' DateTo plus one day at 00:00:00. For a DateTo on day D, payments timed
                    ' during D count and later ones do not.
                    SQLdealcision = " SELECT ID, IDZapocet, IDFactoring, IDBalikPohledavek, IDTyp , IDStav , ID_Kontakt , ID_Stredisko , ID_Prijemce , " & _
                                    "Uzamceno, Je_Uhrazeno, '' as ImgLock , '' as ImgInProg , Cislo_Dokladu , Cislo_Interni , Datum , Datum_Splatnost, Datum_ZdanPlneni, " & _
                                    "TypDokladu, DruhDokladu , NazevFirmy, SkupinaStatu, RozdilDny, Mena, MenaCizi, " & _
                                    "CASE WHEN IDTyp=2 THEN Castka_Zaklad ELSE Castka_Zaklad *-1 END as Castka_Zaklad , " & _
                                    "CASE WHEN IDTyp=2 THEN Castka_Zaklad_Cizi ELSE Castka_Zaklad_Cizi *-1 END as Castka_Zaklad_Cizi , " & _
                                    "CASE WHEN IDTyp=2 THEN Castka_DPH ELSE Castka_DPH *-1 END as Castka_DPH , " & _
                                    "CASE WHEN IDTyp=2 THEN Fakturovano ELSE Fakturovano *-1 END as Fakturovano , " & _
                                    "CASE WHEN IDTyp=2 THEN FakturovanoCizi ELSE FakturovanoCizi *-1 END as FakturovanoCizi , " & _
                                    "CASE WHEN IDTyp=2 THEN Uhrazeno ELSE Uhrazeno *-1 END as Uhrazeno , " & _
                                    "CASE WHEN IDTyp=2 THEN Uhrazeno_Cizi ELSE Uhrazeno_Cizi *-1 END as Uhrazeno_Cizi , " & _
                                    "CASE WHEN IDTyp=2 THEN Zbyva ELSE Zbyva *-1 END as Zbyva , " & _
                                    "CASE WHEN IDTyp=2 THEN Zbyva_Cizi ELSE Zbyva_Cizi *-1 END as Zbyva_Cizi , " & _
                                    "Stav, FormaUhrady , Typ , Zapocet, Factoring, BalikPohledavek, " & _
                                    "VlastnikKarty, Stredisko, ZaraditJako as Odberatel_zkratka, SchvaleniUhrady " & _
                                    "FROM ( SELECT DOKLADY.ID, DOKLADY.Cislo_Dokladu , DOKLADY.Cislo_Interni , DOKLADY.ID_Stredisko, DOKLADY.ID_Kontakt , DOKLADY.ID_Prijemce, " & _
                                    "DOKLADY.Datum , DOKLADY.Datum_Splatnost, DOKLADY.Datum_ZdanPlneni, DOKLADY_CIS_Typy.Nazev as TypDokladu, " & _
                                    "CASE WHEN isnull(DOKLADY.Podpis_LEVEL6,0)=1 OR DOKLADY.ID_TypDokladu=" & 2 & " THEN 1 ELSE 0 END  as Uzamceno, " & _
                                    "Je_Uhrazeno, Mena.Val_4 as Mena, MenaCizi.Val_4 as MenaCizi, " & _
                                    "CASE WHEN  DOKLADY.ID_DruhDokladu = 8 and DOKLADY.ID_TypDokladu=2 THEN " & _
                                    "CASE WHEN DOKLADY.Datum_Prijeti is null THEN DOKLADY_CIS_Druhy.Nazev  + ' - nepotvrzený' " & _
                                    "ELSE DOKLADY_CIS_Druhy.Nazev  + ' - potvrzený' END " & _
                                    "ELSE DOKLADY_CIS_Druhy.Nazev END as DruhDokladu , " & _
                                    "v_KONTAKTY_Nazev.Nazev as NazevFirmy, a_Ciselnik_CIS_SkupinyStatu.Nazev as SkupinaStatu, " & _
                                    "DATEDIFF(day, DOKLADY.Datum_Splatnost, getdate())  as RozdilDny, " & _
                                    "abs(isnull(DOKLADY.Castka_Zaklad,0)) as Castka_Zaklad , " & _
                                    "abs(isnull(DOKLADY.Castka_Zaklad_Cizi,0)) as Castka_Zaklad_Cizi , " & _
                                    "abs(isnull(DOKLADY.Castka_DPH,0)) as Castka_DPH, " & _
                                    "abs(isnull(DOKLADY.Castka,0)) as Fakturovano , " & _
                                    "abs(isnull(DOKLADY.Castka_Cizi,0)) as FakturovanoCizi , " & _
                                    "abs(isnull(DOKLADY_Uhrady.Castka,0)) as Uhrazeno , " & _
                                    "abs(isnull(DOKLADY_Uhrady.Castka_Cizi,0)) as Uhrazeno_Cizi , " & _
                                    "abs((abs(isnull(DOKLADY.Castka,0)) - abs(isnull(DOKLADY_Uhrady.Castka,0)))) as Zbyva, " & _
                                    "abs((abs(isnull(DOKLADY.Castka_Cizi,0)) - abs(isnull(DOKLADY_Uhrady.Castka_Cizi,0)))) as Zbyva_Cizi, " & _
                                    "CASE WHEN DOKLADY.Datum_Splatnost>'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 'Před splatností' " & _
                                    "WHEN DOKLADY.Datum_Splatnost<'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 'Po splatnost' " & _
                                    "ELSE 'Nelze určit' END as Stav, " & _
                                    "CASE WHEN DOKLADY.Datum_Splatnost>'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 0 " & _
                                    "WHEN DOKLADY.Datum_Splatnost<'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 1 " & _
                                    "ELSE -1 END as IDStav, " & _
                                    "CASE " & _
                                    "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu<>8 then CASE " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))>(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))<(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka (přeplaceno)' " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))=(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                                    "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu=8 then CASE " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))<(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))>(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek (přeplaceno)' " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))=(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                                    "WHEN DOKLADY.ID_TypDokladu=2 AND DOKLADY.ID_DruhDokladu<>8 AND ISNULL(DOKLADY.StornoDoklad, 0) <> 1 then CASE " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek (přeplaceno)' " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                                    "WHEN DOKLADY.ID_TypDokladu=2 AND (DOKLADY.ID_DruhDokladu=8 OR ISNULL(DOKLADY.StornoDoklad,0) = 1) then CASE " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka (přeplaceno)' " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                                    "ELSE 'Těžko říct' END as Typ , " & _
                                    "CASE " & _
                                    "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu<>8 then CASE " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))>(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))<(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))=(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                                    "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu=8 then CASE " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))<(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))>(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                                    "WHEN (isnull(DOKLADY.Castka,0))=(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                                    "WHEN DOKLADY.ID_TypDokladu=2 AND DOKLADY.ID_DruhDokladu<>8 AND ISNULL(DOKLADY.StornoDoklad, 0) <> 1 then CASE " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                                    "WHEN DOKLADY.ID_TypDokladu=2 AND (DOKLADY.ID_DruhDokladu=8 OR ISNULL(DOKLADY.StornoDoklad,0) = 1) then CASE " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                                    "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                                    "ELSE -1 END as IDTyp , " & _
                                    "DOKLADY_CIS_FormyUhrady.FormaUhrady , " & _
                                    "isnull(DOKLADY_Zapocty.ID,-1) as IDZapocet, " & _
                                    "isnull(DOKLADY_Factoring.ID,-1) as IDFactoring, " & _
                                    "isnull(DOKLADY.ID_Pohledavka,-1) as IDBalikPohledavek, " & _
                                    "CASE WHEN isnull(DOKLADY_Zapocty.ID,0) > 0 THEN 'ANO' ELSE 'NE' END as Zapocet, " & _
                                    "CASE WHEN isnull(DOKLADY_Factoring.ID,-1) = -1 THEN 'NE' ELSE 'ANO' END as Factoring, " & _
                                    "CASE WHEN isnull(DOKLADY.ID_Pohledavka,-1) = -1 THEN 'NE' ELSE 'ANO' END as BalikPohledavek, " & _
                                    "Vlastnici.Uzivatel as VlastnikKarty, Strediska.Nazev as Stredisko, SYSTEM_Kontakty.ZaraditJako, " & _
                                    Translator.TSQLYesNo("ISNULL(DOKLADY.Podpis_LEVEL6, 0)", "SchvaleniUhrady") & _
                                    "     FROM (SELECT * FROM (SELECT * from (SELECT * from (" & _
                                    IxlezaCaption1.SQL_GetDateQry("SELECT * FROM DOKLADY with (nolock) ") & _
                                    ") DOKLADY where ID_DruhDokladu=1 OR ID_DruhDokladu=8 )DOKLADY where ID_TypDokladu=1 OR ID_TypDokladu=2) " & _
                                    "DOKLADY WHERE isnull(Je_Storno,0)=0 ) DOKLADY " & _
                                    "LEFT OUTER JOIN " & _
                                    "(SELECT ID_Doklad, SUM(Castka) as Castka,SUM(Castka_Cizi) as Castka_Cizi FROM (SELECT * FROM DOKLADY_Uhrady with (nolock) where Datum<='" & _
                                    Format(Me.IxlezaCaption1.DateTo.AddDays(1), "dd.MM.yyyy") & _
                                    " 00:00:00') DOKLADY_Uhrady GROUP BY ID_Doklad ) DOKLADY_Uhrady " & _
                                    " ON DOKLADY.ID=DOKLADY_Uhrady.ID_Doklad " & _
                                    "LEFT OUTER JOIN " & _
                                    "(SELECT ID_Doklad, Count(ID) as ID FROM DOKLADY_Zapocty with (nolock) GROUP BY ID_Doklad) DOKLADY_Zapocty ON DOKLADY_Zapocty.ID_Doklad=DOKLADY.ID " & _
                                    "LEFT OUTER JOIN DOKLADY_Factoring with (nolock) ON DOKLADY_Factoring.ID_Doklad=DOKLADY.ID " & _
                                    "LEFT OUTER JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID " & _
                                    "LEFT OUTER JOIN DOKLADY_CIS_Typy ON DOKLADY_CIS_Typy.ID=DOKLADY.ID_TypDokladu " & _
                                    "LEFT OUTER JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID=DOKLADY.ID_DruhDokladu " & _
                                    "LEFT OUTER JOIN v_KONTAKTY_Nazev with (nolock) ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                                    "LEFT OUTER JOIN SYSTEM_Kontakty with (nolock) ON DOKLADY.ID_Kontakt=SYSTEM_Kontakty.ID " & _
                                    "LEFT OUTER JOIN a_Ciselnik_Staty_Skupiny with (nolock) ON a_Ciselnik_Staty_Skupiny.ID_Stat=SYSTEM_Kontakty.Stat " & _
                                    "LEFT OUTER JOIN a_Ciselnik_CIS_SkupinyStatu with (nolock) ON a_Ciselnik_CIS_SkupinyStatu.ID=a_Ciselnik_Staty_Skupiny.ID_Skupina " & _
                                    "LEFT OUTER JOIN a_Ciselnik Mena ON Mena.ID=DOKLADY.ID_Mena " & _
                                    "LEFT OUTER JOIN a_Ciselnik MenaCizi ON MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & _
                                    "LEFT OUTER JOIN v_UZIVATELE_Jmeno Vlastnici with (nolock) ON SYSTEM_Kontakty.ID_Vlastnik=Vlastnici.ID " & _
                                    "LEFT OUTER JOIN PROVOZOVNY_CIS_Strediska Strediska with (nolock) ON DOKLADY.ID_Stredisko = Strediska.ID " & _
                                    ") DTBL WHERE  abs(Zbyva)>=0.009 "

                    'SQLTOLERANCE
                    Dim SQLTOLERANCE As String
                    SQLTOLERANCE = ""
                    ' The tolerance is wrapped over the signed result, so abs() is needed. A
                    ' tolerance of 100 drops a Zbyva of -60 and keeps one of -150. Only values
                    ' above 0 add this layer, so a negative tolerance here behaves like 0.
                    If Me.iTolerance > 0 Then
                        SQLTOLERANCE = " WHERE " & _
                            " abs(Zbyva)>=" & Me.iTolerance.ToString(System.Globalization.CultureInfo.InvariantCulture) & " "
                        SQLdealcision = "SELECT * from (" & SQLdealcision & ") DTBLKONTAKT " & SQLTOLERANCE
                    End If

                    'SQLKONTAKT

                    Dim SQLKONTAKT As String
                    SQLKONTAKT = ""
                    ' Any value other than -1 adds the partner layer. The integer is concatenated
                    ' into the WHERE as ID_Kontakt.
                    If Me.iIDKontakt <> -1 Then
                        SQLKONTAKT = " WHERE " & _
                           " ID_Kontakt=" & Me.iIDKontakt & " "

                        SQLdealcision = "SELECT * from (" & SQLdealcision & ") DTBLKONTAKT " & SQLKONTAKT
                    End If

                    'SQLTyp
                    Dim SQLTYPZAVAZKY As String
                    SQLTYPZAVAZKY = ""
                    ' Vse keeps only IDTyp 1 and 2, Zavazky only 1 and Pohledavky only 2. Fully
                    ' paid rows (0) and unclassified rows (-1) therefore never reach these lists,
                    ' whatever the amounts.
                    Select Case Me.iTypSeznamu
                        Case TypSeznamu.Vse : SQLTYPZAVAZKY = "  WHERE " & _
                                                              " IDTyp=1 OR IDTyp=2 "
                        Case TypSeznamu.Zavazky : SQLTYPZAVAZKY = " WHERE " & _
                                                                  " IDTyp=1 "
                        Case TypSeznamu.Pohledavky : SQLTYPZAVAZKY = " WHERE " & _
                                                                     " IDTyp=2 "
                        Case TypSeznamu.ZavazkykUhrade : SQLTYPZAVAZKY = ""
                        Case TypSeznamu.PohledavkykUhrade : SQLTYPZAVAZKY = ""
                    End Select

                    ' The type layer is added even when SQLTYPZAVAZKY is empty, in which case it
                    ' is a plain SELECT * over the previous layer. The caption panel's
                    ' SQL_GetTextQry then receives this text, and the role layers are wrapped
                    ' around what it returns.
                    SQLdealcision = "SELECT * from (" & SQLdealcision & ") " & _
                                    "DTBLTYP " & SQLTYPZAVAZKY

                    'Standardni SQL POTOM PRIDAT OMEZENI ZVENKU VOLBAMI
                    SQLdealcision = Me.IxlezaCaption1.SQL_GetTextQry(SQLdealcision)

                    'Customovy SQL

                    If User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then

                        ' Users with a role get a per-section option: PrehledPohledavky for
                        ' receivable lists and PrehledZavazky for liability lists. Each option
                        ' wraps the query with its own restriction; Ridici adds none. The combined
                        ' list (Vse) takes its receivables under the receivables option and its
                        ' liabilities under the liabilities option, and joins the two.
                        Dim FL As User.RoleSectionOption = User.RoleSectionOption.Nic
                        ' Zaklad holds the query before any role layer. The Vse path needs it
                        ' because the receivable and liability passes must each start from this
                        ' unrestricted text. If the base were not restored after the receivable
                        ' pass, the liability restriction would be stacked on top of the
                        ' receivable one.
                        Dim Zaklad As String = SQLdealcision
                        ' This receives the receivable-restricted query, but only on the Vse path.
                        ' It is then used as the first half of the UNION ALL.
                        Dim SQLPohledavky As String = ""
                            ' This is the receivable pass. It reads the PrehledPohledavky section
                            ' option for the current user ID and wraps the query once, according
                            ' to that option.
                            If Me.iTypSeznamu = TypSeznamu.PohledavkykUhrade OrElse Me.iTypSeznamu = TypSeznamu.Pohledavky OrElse Me.iTypSeznamu = TypSeznamu.Vse Then
                                ' Pro pohledávky
                                FL = User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.PrehledPohledavky)
                                Select Case FL

                                    Case User.RoleSectionOption.Ridici
                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        "  "

                                    ' Receivables are matched on ID_Prijemce against a set of
                                    ' contact IDs. The set holds the central IDs of branch
                                    ' contacts (Je_Provozovna 1) owned by the user, plus every
                                    ' contact the user owns. UNION removes duplicates. IN over an
                                    ' empty set matches nothing, so a user owning no contacts sees
                                    ' no receivables under this option.
                                    Case User.RoleSectionOption.OblastniReditel

                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Prijemce  IN " & _
                                                        "(SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " " & _
                                                        "UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") " & _
                                                        ""
                                    ' Filters on the středisko from the current session info.
                                    ' PverenaProvozovna below uses the user's assigned středisko
                                    ' instead.
                                    Case User.RoleSectionOption.VedouciStrediska

                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                                    ' Keeps the session středisko plus every středisko recorded as
                                    ' attached to it in PROVOZOVNY_PripojeneStrediska. The bare
                                    ' SELECT of the number puts the session středisko into the
                                    ' set, so it stays even when nothing is attached.
                                    Case User.RoleSectionOption.OvlastniSpravceStredisek

                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko IN " & _
                                                        "(SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                                                        "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                        "WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") " & _
                                                        ""
                                    ' Uses User.IDStredisko for the current user rather than the
                                    ' session info. The result therefore does not follow a change
                                    ' of the session's středisko.
                                    Case User.RoleSectionOption.PverenaProvozovna
                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko = " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "

                                    ' Keeps the user's assigned středisko and the střediska
                                    ' attached to it, built like the session-based variant above
                                    ' but from User.IDStredisko.
                                    Case User.RoleSectionOption.PripojenaStrediska
                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko IN " & _
                                                        "(SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " " & _
                                                        "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                        "WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  " & _
                                                        ""
                                    ' Nic and any option not listed fall back to the same rule as
                                    ' users without a role. ZobrazitVsechnaStrediska lifts the
                                    ' středisko filter; otherwise rows are limited to the
                                    ' session's středisko.
                                    Case Else
                                        If User.ZobrazitVsechnaStrediska Then
                                            SQLdealcision = "SELECT * FROM " & _
                                                       "(" & SQLdealcision & ") DTBL " & _
                                                       "  "
                                        Else
                                            SQLdealcision = "SELECT * FROM " & _
                                                      "(" & SQLdealcision & ") DTBL " & _
                                                      " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                                        End If
                                End Select
                                ' On the Vse path, this stores the receivable-restricted text and
                                ' puts the unrestricted base back, so the liability pass starts
                                ' clean.
                                If Me.iTypSeznamu = TypSeznamu.Vse Then
                                    SQLPohledavky = SQLdealcision
                                    SQLdealcision = Zaklad
                                End If
                            End If
                                'Zavazky
                            If Me.iTypSeznamu = TypSeznamu.Zavazky OrElse Me.iTypSeznamu = TypSeznamu.ZavazkykUhrade OrElse Me.iTypSeznamu = TypSeznamu.Vse Then
                                ' This is the liability pass, which reads PrehledZavazky. Its
                                ' options mirror the receivable pass, except that OblastniReditel
                                ' matches the document's ID_Kontakt instead of ID_Prijemce.
                                FL = User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.PrehledZavazky)
                                Select Case FL

                                    Case User.RoleSectionOption.Ridici
                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        "  "

                                    ' This uses the same owned-contact set as the receivable pass,
                                    ' applied to ID_Kontakt. A user who owns no contacts and has
                                    ' this option sees no liabilities.
                                    Case User.RoleSectionOption.OblastniReditel

                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Kontakt  IN " & _
                                                        "(SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " " & _
                                                        "UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") " & _
                                                        ""
                                    ' Uses the session středisko, as in the receivable pass.
                                    Case User.RoleSectionOption.VedouciStrediska

                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                                    ' Keeps the session středisko and the střediska attached to
                                    ' it. The bare number in the SELECT keeps the session
                                    ' středisko even without attachments.
                                    Case User.RoleSectionOption.OvlastniSpravceStredisek

                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko IN " & _
                                                        "(SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                                                        "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                        "WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") " & _
                                                        ""
                                    ' Uses the user's assigned středisko from User.IDStredisko,
                                    ' not the session info.
                                    Case User.RoleSectionOption.PverenaProvozovna
                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko = " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "

                                    ' Keeps the user's assigned středisko plus the ones attached
                                    ' to it in PROVOZOVNY_PripojeneStrediska.
                                    Case User.RoleSectionOption.PripojenaStrediska
                                        SQLdealcision = "SELECT * FROM " & _
                                                        "(" & SQLdealcision & ") DTBL " & _
                                                        " WHERE ID_Stredisko IN " & _
                                                        "(SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " " & _
                                                        "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                        "WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  " & _
                                                        ""
                                    ' Nic and unlisted options apply the no-role středisko rule
                                    ' here as well.
                                    Case Else
                                        If User.ZobrazitVsechnaStrediska Then
                                            SQLdealcision = "SELECT * FROM " & _
                                                       "(" & SQLdealcision & ") DTBL " & _
                                                       "  "
                                        Else
                                            SQLdealcision = "SELECT * FROM " & _
                                                      "(" & SQLdealcision & ") DTBL " & _
                                                      " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                                        End If
                                End Select
                            End If
                        ' The receivable side keeps only IDTyp 2 and the liability side only IDTyp
                        ' 1 before UNION ALL. A row of the base query can therefore land on at
                        ' most one side. Both sides wrap the same base SELECT, so their column
                        ' lists line up for the union.
                        If Me.iTypSeznamu = TypSeznamu.Vse Then
                            SQLdealcision = "SELECT * FROM (" & SQLPohledavky & ") DTBLPOHLEDAVKY WHERE IDTyp=2 " & _
                                            "UNION ALL SELECT * FROM (" & SQLdealcision & ") DTBLZAVAZKY WHERE IDTyp=1 "
                        End If
                    Else

                        ' Users without a role get only the středisko rule.
                        ' ZobrazitVsechnaStrediska shows all střediska; otherwise rows are limited
                        ' to the session's ID_Stredisko.
                        If User.ZobrazitVsechnaStrediska Then
                            SQLdealcision = "SELECT * FROM " & _
                                            "(" & SQLdealcision & ") DTBL " & _
                                            "  "
                        Else
                            SQLdealcision = "SELECT * FROM " & _
                                            "(" & SQLdealcision & ") DTBL " & _
                                            " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        End If
                    End If

                    ' ORDER BY is placed only on the outermost layer, because SQL Server does not
                    ' allow ORDER BY inside a derived table without TOP. The highest IDs come
                    ' first.
                    SQLdealcision = "SELECT * from (" & SQLdealcision & ") DTBLORDER ORDER BY ID Desc "
                    ' Starts the grid load with the finished text and the parent form. The grid's
                    ' OnAsyncLoadStart and OnAsyncLoadEnd handlers disable and re-enable the
                    ' caption panel and toolbar around the load.
                    Grd.LoadDataAsync(SQLdealcision, True, Me.ParentForm)
            End Select
            ' Refreshes the button state right after the load starts. OnAsyncLoadEnd refreshes it
            ' again when the load ends.
            Me.Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' The DoEvents calls around the cursor reset let the form repaint with the default cursor.
        ' This runs after normal completion and after a handled exception, but not after the Exit
        ' Sub into Nacist2.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Builds the "k úhradě" lists. Unlike Nacist, it covers ID_TypDokladu 1, 2, 3, 4, 5, 7 and
    ''' 8, adds bank and symbol columns, keeps amounts positive, and filters the issue date
    ''' itself rather than through IxlezaCaption1's date query.
    ''' </summary>
    Private Sub Nacist2()
        ' Shows the wait cursor on the control and the main form. DoEvents lets the change paint
        ' before the query text is built. The matching reset after End Try runs whether or not an
        ' exception was handled.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' The issue-date range is applied as Datum >= DateFrom at 00:00:00 and Datum <= DateTo at
        ' 00:00:00. Payments count up to DateTo plus one day, as in Nacist. Exceptions go to
        ' HandleErr.
        Try

            ' IDBankUcet and BankUcet come from contact account rows with Je_Hlavni, Je_Overeny
            ' and Je_Podepsany all set to 1. A contact without such an account gets NULL in both
            ' columns. Doprava comes from the contact's Doprava_Ostatni group.
            Dim SQLdealcision As String
            ' Storno documents are excluded, and so is druh 15. A NULL ID_DruhDokladu counts as
            ' -1, so those documents stay. Unlike Nacist, there is no restriction to druh 1 or 8.
            SQLdealcision = ""
            ' A document already in a payment order has Je_Uhrazeno 3, which gives VeZpracovani 1.
            ' It then gets IDStav -1 and Stav 'Vytvořen příkaz' instead of its due-date state, and
            ' InitializeRow paints it gray. Jev_ columns repeat the ANO/NE flags as 1/0. Zamek
            ' gives Uzamceno as ANO/NE.
            SQLdealcision = " SELECT ID, IDZapocet, IDFactoring, IDBalikPohledavek, IDTyp , IDBankUcet , " & _
                            "CASE WHEN VeZpracovani=0 THEN IDStav ELSE -1 END as IDStav , ID_Kontakt , ID_Stredisko , ID_Prijemce , " & _
                            "VeZpracovani, Jev_Zapocet, Jev_Factoring, Jev_BalikPohledavek, ID_Mena, ID_MenaCizi, Uzamceno, Je_Uhrazeno, " & _
                            "'' as ImgLock , '' as ImgInProg , Cislo_Dokladu , Cislo_Interni, Datum , Datum_Splatnost, TypDokladu, DruhDokladu , " & _
                            "NazevFirmy, SkupinaStatu, RozdilDny, Mena, MenaCizi, Castka_Zaklad , Castka_Zaklad_Cizi , Castka_DPH , " & _
                            "Fakturovano , FakturovanoCizi , Uhrazeno , Uhrazeno_Cizi , Zbyva, Zbyva_Cizi, " & _
                            "CASE WHEN VeZpracovani=0 THEN Stav ELSE 'Vytvořen příkaz' END as Stav , " & _
                            "Typ , Zapocet, Factoring, BalikPohledavek, FormaUhrady, VarSymbol , KonstSymbol, Doprava, BankUcet, Poznamka , " & _
                            "Datum_Prijeti as PrijetiDobropisu  , CASE WHEN Uzamceno=1 THEN 'ANO' ELSE 'NE' END as Zamek, " & _
                            "ZaraditJako as Odberatel_zkratka, SchvaleniUhrady " & _
                            "FROM ( SELECT DOKLADY.ID, DOKLADY.Cislo_Dokladu , DOKLADY.Cislo_Interni , DOKLADY.ID_Kontakt , " & _
                            "DOKLADY.ID_Stredisko , DOKLADY.ID_Prijemce , DOKLADY.Datum , DOKLADY.Datum_Splatnost , DOKLADY.Poznamka , " & _
                            "DOKLADY.Datum_Prijeti , DOKLADY.VariabilniSymbol as VarSymbol , DOKLADY.KonstantniSymbol as KonstSymbol, " & _
                            "DOKLADY_CIS_Typy.Nazev as TypDokladu, " & _
                            "CASE WHEN isnull(DOKLADY.Podpis_LEVEL6,0)=1 OR DOKLADY.ID_TypDokladu=" & 2 & " THEN 1 ELSE 0 END  as Uzamceno, " & _
                            "Je_Uhrazeno, CASE WHEN isnull(DOKLADY.Je_Uhrazeno,0)=3 THEN 1 ELSE 0 END as VeZpracovani , " & _
                            "Mena.ID as ID_Mena, MenaCizi.ID as ID_MenaCizi, Mena.Val_4 as Mena, MenaCizi.Val_4 as MenaCizi, " & _
                            "CASE WHEN    DOKLADY.ID_DruhDokladu = 8 and DOKLADY.ID_TypDokladu=2 THEN " & _
                            "CASE WHEN DOKLADY.Datum_Prijeti is null THEN DOKLADY_CIS_Druhy.Nazev  + ' - nepotvrzený' " & _
                            "ELSE DOKLADY_CIS_Druhy.Nazev  + ' - potvrzený' END " & _
                            "ELSE DOKLADY_CIS_Druhy.Nazev END as DruhDokladu , " & _
                            "v_KONTAKTY_Nazev.Nazev as NazevFirmy, a_Ciselnik_CIS_SkupinyStatu.Nazev as SkupinaStatu, " & _
                            "DATEDIFF(day, DOKLADY.Datum_Splatnost, getdate())  as RozdilDny, " & _
                            "abs(isnull(DOKLADY.Castka_Zaklad,0)) as Castka_Zaklad , " & _
                            "abs(isnull(DOKLADY.Castka_Zaklad_Cizi,0)) as Castka_Zaklad_Cizi , " & _
                            "abs(isnull(DOKLADY.Castka_DPH,0)) as Castka_DPH, " & _
                            "abs(isnull(DOKLADY.Castka,0)) as Fakturovano , " & _
                            "abs(isnull(DOKLADY.Castka_Cizi,0)) as FakturovanoCizi , " & _
                            "abs(isnull(DOKLADY_Uhrady.Castka,0)) as Uhrazeno , " & _
                            "abs(isnull(DOKLADY_Uhrady.Castka_Cizi,0)) as Uhrazeno_Cizi , " & _
                            "abs((abs(isnull(DOKLADY.Castka,0)) - abs(isnull(DOKLADY_Uhrady.Castka,0)))) as Zbyva, " & _
                            "abs((abs(isnull(DOKLADY.Castka_Cizi,0)) - abs(isnull(DOKLADY_Uhrady.Castka_Cizi,0)))) as Zbyva_Cizi, " & _
                            "CASE WHEN DOKLADY.Datum_Splatnost>'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 'Před splatností' " & _
                            "WHEN DOKLADY.Datum_Splatnost<'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 'Po splatnost' " & _
                            "ELSE 'Nelze určit' END as Stav, " & _
                            "CASE WHEN DOKLADY.Datum_Splatnost>'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 0 " & _
                            "WHEN DOKLADY.Datum_Splatnost<'" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00' THEN 1 " & _
                            "ELSE -1 END as IDStav, " & _
                            "CASE " & _
                            "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu<>8 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka (přeplaceno)' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu=8 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek (přeplaceno)' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=2 AND DOKLADY.ID_DruhDokladu<>8 AND ISNULL(DOKLADY.StornoDoklad, 0) <> 1 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek (přeplaceno)' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=2 AND (DOKLADY.ID_DruhDokladu=8 OR ISNULL(DOKLADY.StornoDoklad,0) = 1) then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka (přeplaceno)' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=3 then CASE " & _
                            "WHEN isnull(DOKLADY.Castka,0)>0 AND abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN isnull(DOKLADY.Castka,0)>0 AND abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN isnull(DOKLADY.Castka,0)>0 AND abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' " & _
                            "WHEN isnull(DOKLADY.Castka,0)<0 AND abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN isnull(DOKLADY.Castka,0)<0 AND abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN isnull(DOKLADY.Castka,0)<0 AND abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=4 then CASE " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=5 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka (přeplaceno)' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=7 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka (přeplaceno)' " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "WHEN DOKLADY.ID_TypDokladu=8 then CASE " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Pohledávka' " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Závazek' " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 'Uhrazeno' END " & _
                            "ELSE 'Těžko říct' END as Typ , "

            ' IDTyp here compares absolute amounts for every type. For type 1 with druh 8, an
            ' unpaid rest maps to 2, whereas Nacist maps it to 1. Type 3 follows the sign of
            ' Castka: 300 with 100 paid gives 2, and -300 with 100 paid gives 1. A Castka of 0
            ' matches no inner branch, so IDTyp is NULL and no type filter keeps the row. Types 4
            ' and 8 read ID_TypZavazku, where 0 or NULL means liability and 1 means receivable.
            ' Types 5 and 7 behave as liabilities.
            SQLdealcision = SQLdealcision & _
                            "CASE " & _
                            "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu<>8 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=1 AND DOKLADY.ID_DruhDokladu=8 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=2 AND DOKLADY.ID_DruhDokladu<>8 AND ISNULL(DOKLADY.StornoDoklad, 0) <> 1 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=2 AND (DOKLADY.ID_DruhDokladu=8 OR ISNULL(DOKLADY.StornoDoklad,0) = 1) then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=3 then CASE " & _
                            "WHEN isnull(DOKLADY.Castka,0)>0 AND abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN isnull(DOKLADY.Castka,0)>0 AND abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN isnull(DOKLADY.Castka,0)>0 AND abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 " & _
                            "WHEN isnull(DOKLADY.Castka,0)<0 AND abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN isnull(DOKLADY.Castka,0)<0 AND abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN isnull(DOKLADY.Castka,0)<0 AND abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=4 then CASE " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=5 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=7 then CASE " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "WHEN DOKLADY.ID_TypDokladu=8 then CASE " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN isnull(ID_TypZavazku,0)=0 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))>abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 2 " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))<abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 1 " & _
                            "WHEN isnull(ID_TypZavazku,0)=1 AND  abs(isnull(DOKLADY.Castka,0))=abs(isnull(DOKLADY_Uhrady.Castka,0)) THEN 0 END " & _
                            "ELSE -1 END as IDTyp , " & _
                            "isnull(DOKLADY_Zapocty.ID,-1) as IDZapocet, " & _
                            "isnull(DOKLADY_Factoring.ID,-1) as IDFactoring, " & _
                            "isnull(DOKLADY.ID_Pohledavka,-1) as IDBalikPohledavek, " & _
                            "CASE WHEN isnull(DOKLADY_Zapocty.ID,-1) = -1 THEN 'NE' ELSE 'ANO' END as Zapocet, " & _
                            "CASE WHEN isnull(DOKLADY_Factoring.ID,-1) = -1 THEN 'NE' ELSE 'ANO' END as Factoring, " & _
                            "CASE WHEN isnull(DOKLADY.ID_Pohledavka,-1) = -1 THEN 'NE' ELSE 'ANO' END as BalikPohledavek, " & _
                            "CASE WHEN isnull(DOKLADY_Zapocty.ID,-1) = -1 THEN 0 ELSE 1 END as Jev_Zapocet, " & _
                            "CASE WHEN isnull(DOKLADY_Factoring.ID,-1) = -1 THEN 0 ELSE 1 END as Jev_Factoring, " & _
                            "CASE WHEN isnull(DOKLADY.ID_Pohledavka,-1) = -1 THEN 0 ELSE 1 END as Jev_BalikPohledavek, " & _
                            "DOKLADY_CIS_FormyUhrady.FormaUhrady , DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as Doprava, " & _
                            "v_KONTAKTY_BankUcet.Ucet as BankUcet, v_KONTAKTY_BankUcet.ID as IDBankUcet, " & _
                            "system_kontakty.ZaraditJako,        " & Translator.TSQLYesNo("ISNULL(DOKLADY.Podpis_LEVEL6, 0)", "SchvaleniUhrady") & _
                            " FROM (SELECT * FROM (SELECT * from DOKLADY WHERE ID_TypDokladu=1 OR ID_TypDokladu=2 OR ID_TypDokladu=3 OR ID_TypDokladu=4 OR ID_TypDokladu=5 OR ID_TypDokladu=7 OR ID_TypDokladu=8) " & _
                            "DOKLADY WHERE isnull(Je_Storno,0)=0 AND isnull(ID_DruhDokladu,-1)<>15 ) DOKLADY " & _
                            "LEFT OUTER JOIN " & _
                            "(SELECT ID_Doklad, SUM(Castka) as Castka,SUM(Castka_Cizi) as Castka_Cizi FROM (SELECT * FROM DOKLADY_Uhrady " & _
                            "where Datum<='" & Format(Me.IxlezaCaption1.DateTo.AddDays(1), "dd.MM.yyyy") & " 00:00:00') DOKLADY_Uhrady GROUP BY ID_Doklad ) " & _
                            "DOKLADY_Uhrady " & _
                            " ON DOKLADY.ID=DOKLADY_Uhrady.ID_Doklad " & _
                            "LEFT OUTER JOIN (SELECT ID_Doklad, Count(ID) as ID FROM DOKLADY_Zapocty GROUP BY ID_Doklad) DOKLADY_Zapocty ON DOKLADY_Zapocty.ID_Doklad=DOKLADY.ID " & _
                            "LEFT OUTER JOIN DOKLADY_Factoring ON DOKLADY_Factoring.ID_Doklad=DOKLADY.ID " & _
                            "LEFT OUTER JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID " & _
                            "LEFT OUTER JOIN DOKLADY_CIS_Typy ON DOKLADY_CIS_Typy.ID=DOKLADY.ID_TypDokladu " & _
                            "LEFT OUTER JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID=DOKLADY.ID_DruhDokladu " & _
                            "LEFT OUTER JOIN v_KONTAKTY_Nazev ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                            "LEFT OUTER JOIN SYSTEM_Kontakty ON DOKLADY.ID_Kontakt=SYSTEM_Kontakty.ID " & _
                            "LEFT OUTER JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_Staty_Skupiny.ID_Stat=SYSTEM_Kontakty.Stat " & _
                            "LEFT OUTER JOIN a_Ciselnik_CIS_SkupinyStatu ON a_Ciselnik_CIS_SkupinyStatu.ID=a_Ciselnik_Staty_Skupiny.ID_Skupina " & _
                            "LEFT OUTER JOIN a_Ciselnik Mena ON Mena.ID=DOKLADY.ID_Mena " & _
                            "LEFT OUTER JOIN a_Ciselnik MenaCizi ON MenaCizi.ID=DOKLADY.ID_Mena_Cizi " & _
                            "LEFT OUTER JOIN DOPRAVA_CIS_SkupinyDoprav ON SYSTEM_Kontakty.Doprava_Ostatni=DOPRAVA_CIS_SkupinyDoprav.ID " & _
                            "LEFT OUTER JOIN " & _
                            "(SELECT * FROM v_KONTAKTY_BankUcet WHERE Je_Hlavni=1 AND Je_Overeny=1 and Je_Podepsany=1) v_KONTAKTY_BankUcet " & _
                            " ON SYSTEM_Kontakty.ID=v_KONTAKTY_BankUcet.ID_Kontakt " & _
                            ") DTBL WHERE " & _
                            " abs(Zbyva)>=0.009 " & _
                            " AND Datum >='" & Format(Me.IxlezaCaption1.DateFrom, "dd.MM.yyyy") & " 00:00:00' AND Datum <='" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 00:00:00'       "

            'SQLTOLERANCE
            Dim SQLTOLERANCE As String
            SQLTOLERANCE = ""
            ' Any non-zero tolerance adds this layer. Zbyva is already unsigned here. A negative
            ' tolerance keeps every row, since abs(Zbyva) is never below it.
            If Me.iTolerance <> 0 Then
                SQLTOLERANCE = " WHERE " & _
                    " abs(Zbyva)>=" & Me.iTolerance.ToString(System.Globalization.CultureInfo.InvariantCulture) & " "

                SQLdealcision = "SELECT * from (" & SQLdealcision & ") DTBLKONTAKT " & SQLTOLERANCE
            End If

            'SQLKONTAKT

            Dim SQLKONTAKT As String
            SQLKONTAKT = ""
            ' Same partner rule as Nacist: any value other than -1 filters on ID_Kontakt.
            If Me.iIDKontakt <> -1 Then
                SQLKONTAKT = " WHERE " & _
                   " ID_Kontakt=" & Me.iIDKontakt & " "

                SQLdealcision = "SELECT * from (" & SQLdealcision & ") DTBLKONTAKT " & SQLKONTAKT
            End If

            'SQLTyp
            Dim SQLTYPZAVAZKY As String
            SQLTYPZAVAZKY = ""
            ' This is where the k úhradě types get their direction: ZavazkykUhrade keeps IDTyp 1
            ' and PohledavkykUhrade keeps IDTyp 2. Rows with IDTyp 0, -1 or NULL are dropped for
            ' every list type.
            Select Case Me.iTypSeznamu
                Case TypSeznamu.Vse : SQLTYPZAVAZKY = "  WHERE " & _
                                                      " IDTyp=1 OR IDTyp=2 "
                Case TypSeznamu.Zavazky : SQLTYPZAVAZKY = " WHERE " & _
                                                          " IDTyp=1 "
                Case TypSeznamu.Pohledavky : SQLTYPZAVAZKY = " WHERE " & _
                                                             " IDTyp=2 "
                Case TypSeznamu.ZavazkykUhrade : SQLTYPZAVAZKY = " WHERE " & _
                                                                 " IDTyp=1 "
                Case TypSeznamu.PohledavkykUhrade : SQLTYPZAVAZKY = " WHERE " & _
                                                                    " IDTyp=2 "
            End Select

            SQLdealcision = "SELECT * from (" & SQLdealcision & ") " & _
                            "DTBLTYP " & SQLTYPZAVAZKY

            'Standardni SQL POTOM PRIDAT OMEZENI ZVENKU VOLBAMI
            SQLdealcision = Me.IxlezaCaption1.SQL_GetTextQry(SQLdealcision)

            'Customovy SQL

            If User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then

                Dim FL As User.RoleSectionOption = User.RoleSectionOption.Nic
                ' Nacist2 is called only for the two k úhradě types, so no Vse combination is
                ' needed here. Each type reads one section option and wraps the query once.
                Select Case Me.iTypSeznamu
                    Case TypSeznamu.PohledavkykUhrade, TypSeznamu.Pohledavky
                        ' Pro pohledávky
                        FL = User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.PrehledPohledavky)
                        Select Case FL

                            Case User.RoleSectionOption.Ridici
                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                "  "

                            ' Receivables are matched on ID_Prijemce against the central IDs of
                            ' the user's branch contacts plus the contacts the user owns. An empty
                            ' set yields an empty list.
                            Case User.RoleSectionOption.OblastniReditel

                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Prijemce  IN " & _
                                                "(SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " " & _
                                                "UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") " & _
                                                ""
                            Case User.RoleSectionOption.VedouciStrediska

                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                            ' Keeps the session středisko and the střediska attached to it. The
                            ' bare number in the SELECT keeps the session středisko even when
                            ' nothing is attached.
                            Case User.RoleSectionOption.OvlastniSpravceStredisek

                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko IN " & _
                                                "(SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                                                "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                "WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") " & _
                                                ""
                            ' Uses the user's assigned středisko from User.IDStredisko rather than
                            ' the session info.
                            Case User.RoleSectionOption.PverenaProvozovna
                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko = " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "

                            Case User.RoleSectionOption.PripojenaStrediska
                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko IN " & _
                                                "(SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " " & _
                                                "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                "WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  " & _
                                                ""
                            ' Nic and unlisted options apply the no-role rule: all střediska with
                            ' ZobrazitVsechnaStrediska, otherwise only the session středisko.
                            Case Else
                                If User.ZobrazitVsechnaStrediska Then
                                    SQLdealcision = "SELECT * FROM " & _
                                               "(" & SQLdealcision & ") DTBL " & _
                                               "  "
                                Else
                                    SQLdealcision = "SELECT * FROM " & _
                                              "(" & SQLdealcision & ") DTBL " & _
                                              " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                                End If
                        End Select
                        'Zavazky
                    Case TypSeznamu.Zavazky, TypSeznamu.ZavazkykUhrade
                        ' The liability side reads PrehledZavazky. Its options mirror the
                        ' receivable side, except that OblastniReditel matches ID_Kontakt.
                        FL = User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.PrehledZavazky)
                        Select Case FL

                            Case User.RoleSectionOption.Ridici
                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                "  "

                            ' This is the owned-contact set again, applied to ID_Kontakt.
                            Case User.RoleSectionOption.OblastniReditel

                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Kontakt  IN " & _
                                                "(SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " " & _
                                                "UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") " & _
                                                ""
                            Case User.RoleSectionOption.VedouciStrediska

                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                            Case User.RoleSectionOption.OvlastniSpravceStredisek

                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko IN " & _
                                                "(SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                                                "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                "WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") " & _
                                                ""
                            Case User.RoleSectionOption.PverenaProvozovna
                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko = " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "

                            Case User.RoleSectionOption.PripojenaStrediska
                                SQLdealcision = "SELECT * FROM " & _
                                                "(" & SQLdealcision & ") DTBL " & _
                                                " WHERE ID_Stredisko IN " & _
                                                "(SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " " & _
                                                "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                                                "WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  " & _
                                                ""
                            Case Else
                                If User.ZobrazitVsechnaStrediska Then
                                    SQLdealcision = "SELECT * FROM " & _
                                               "(" & SQLdealcision & ") DTBL " & _
                                               "  "
                                Else
                                    SQLdealcision = "SELECT * FROM " & _
                                              "(" & SQLdealcision & ") DTBL " & _
                                              " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                                End If
                        End Select
                End Select
            Else

                ' Users without a role get only the středisko rule, as in Nacist.
                If User.ZobrazitVsechnaStrediska Then
                    SQLdealcision = "SELECT * FROM " & _
                                    "(" & SQLdealcision & ") DTBL " & _
                                    "  "
                Else
                    SQLdealcision = "SELECT * FROM " & _
                                    "(" & SQLdealcision & ") DTBL " & _
                                    " WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                End If
            End If

            ' Sorting is again placed only on the outermost layer, with the highest IDs first.
            SQLdealcision = "SELECT * from (" & SQLdealcision & ") DTBLORDER ORDER BY ID Desc "

            ' Starts the load. The async start and end handlers lock and unlock the caption panel
            ' and toolbar around it.
            Grd.LoadDataAsync(SQLdealcision, True, Me.ParentForm)
            Me.Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' The cursor reset runs after success and after a handled exception, pairing with the wait
        ' cursor set at the top.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        Application.DoEvents()

    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Runs when the grid builds its layout for a loaded result. It hides key and flag columns,
    ''' then sets captions, formats, alignment, order, colours and summaries. Last, it applies the
    ''' saved layout for the current list type. Named columns must exist in the current result.
    ''' Stredisko and VlastnikKarty are touched only for list types loaded by Nacist, whose query
    ''' produces them.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            With e
                ' Clicking any cell selects the whole row. Set_Tlacitka and the toolbar commands
                ' read the selection through Selected.Rows.
                .Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                ' Row filtering is turned on for band 0. The two icon columns turn it off again
                ' further down, because their cells hold only an empty string.
                .Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                ' Set Multi-Line Headers
                .Layout.Bands(0).ColHeaderLines = 2
            End With
            Core.Grid.UltraGridHidePanel(0, Grd)

            ' Columns 0 to 9 are hidden by position, so they follow the SELECT order. In Nacist
            ' these are ID through Uzamceno. In Nacist2 they are ID through ID_Prijemce, with
            ' IDBankUcet at 5. Adding a column near the front of either SELECT changes which
            ' columns get hidden.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True


            Me.Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            If Me.iTypSeznamu = TypSeznamu.Pohledavky Or Me.iTypSeznamu = TypSeznamu.Zavazky Then
                Me.Grd.DisplayLayout.Bands(0).Columns("Stredisko").Hidden = True
            End If
            ' For the k úhradě lists, positions 10 to 17 of Nacist2's SELECT are also hidden.
            ' These are VeZpracovani, the three Jev_ flags, ID_Mena, ID_MenaCizi, Uzamceno and
            ' Je_Uhrazeno.
            If Me.iTypSeznamu = TypSeznamu.PohledavkykUhrade Or Me.iTypSeznamu = TypSeznamu.ZavazkykUhrade Then
                Me.Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns(11).Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns(12).Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns(13).Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns(14).Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns(15).Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns(16).Hidden = True
                Me.Grd.DisplayLayout.Bands(0).Columns(17).Hidden = True


            End If

            ' These are hidden by name for every list type, so each must exist in both loaders'
            ' SELECT lists.
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Je_Uhrazeno").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("ID_Stredisko").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("ID_Prijemce").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("SchvaleniUhrady").Hidden = True

            Me.Grd.DisplayLayout.Bands(0).Columns("imgLock").Header.Caption = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("imgInProg").Header.Caption = ""
            ' Captions come from Translator.LocalizedString by number. Two-part captions are
            ' joined with vbCrLf so they fill the two header lines set above.
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(36)
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.Caption = Translator.LocalizedString(37)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(38) & vbCrLf & Translator.LocalizedString(39)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(40) & vbCrLf & Translator.LocalizedString(41)
            Me.Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.Caption = Translator.LocalizedString(42) & vbCrLf & Translator.LocalizedString(43)
            ' The DruhDokladu text gains ' - nepotvrzený' or ' - potvrzený' for druh 8 documents
            ' of type 2, depending on whether Datum_Prijeti is NULL.
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(44) & vbCrLf & Translator.LocalizedString(45)
            Me.Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").Header.Caption = Translator.LocalizedString(46)
            Me.Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").Header.Caption = Translator.LocalizedString(47)
            Me.Grd.DisplayLayout.Bands(0).Columns("RozdilDny").Header.Caption = Translator.LocalizedString(48) & vbCrLf & Translator.LocalizedString(49)
            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(50)
            Me.Grd.DisplayLayout.Bands(0).Columns("MenaCizi").Header.Caption = Translator.LocalizedString(51) & vbCrLf & Translator.LocalizedString(52)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").Header.Caption = Translator.LocalizedString(53) & vbCrLf & Translator.LocalizedString(54)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").Header.Caption = "Částka (bez DPH)" & vbCrLf & "(cizí)"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").Header.Caption = Translator.LocalizedString(55) & vbCrLf & Translator.LocalizedString(56)
            Me.Grd.DisplayLayout.Bands(0).Columns("Fakturovano").Header.Caption = Translator.LocalizedString(57) & vbCrLf & Translator.LocalizedString(58)
            Me.Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").Header.Caption = Translator.LocalizedString(59) & vbCrLf & Translator.LocalizedString(60)
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.Caption = Translator.LocalizedString(61)
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").Header.Caption = Translator.LocalizedString(62) & vbCrLf & Translator.LocalizedString(63)
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva").Header.Caption = Translator.LocalizedString(64) & vbCrLf & Translator.LocalizedString(65)
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").Header.Caption = Translator.LocalizedString(66) & vbCrLf & Translator.LocalizedString(67)
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav").Header.Caption = Translator.LocalizedString(68) & vbCrLf & Translator.LocalizedString(69)
            Me.Grd.DisplayLayout.Bands(0).Columns("Typ").Header.Caption = Translator.LocalizedString(70)
            Me.Grd.DisplayLayout.Bands(0).Columns("Zapocet").Header.Caption = Translator.LocalizedString(71)
            Me.Grd.DisplayLayout.Bands(0).Columns("Factoring").Header.Caption = Translator.LocalizedString(72)
            Me.Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").Header.Caption = Translator.LocalizedString(73) & vbCrLf & Translator.LocalizedString(74)
            Me.Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = "Forma" & vbCrLf & "úhrady"
            If Me.iTypSeznamu = TypSeznamu.Pohledavky Or Me.iTypSeznamu = TypSeznamu.Zavazky Then
                Me.Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"

            End If
            If Me.iTypSeznamu = TypSeznamu.Pohledavky Or _
                Me.iTypSeznamu = TypSeznamu.Zavazky Or _
                Me.iTypSeznamu = TypSeznamu.Vse Then
                ' VlastnikKarty exists only in Nacist's result, so its caption is set just for the
                ' three list types Nacist loads itself.
                Me.Grd.DisplayLayout.Bands(0).Columns("VlastnikKarty").Header.Caption = Translator.LocalizedString(75) & vbCrLf & Translator.LocalizedString(76)
            End If
            Me.Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").Header.Caption = "Odběratel" & vbCrLf & "(zkratka)"
            Me.Grd.DisplayLayout.Bands(0).Columns("SchvaleniUhrady").Header.Caption = "Schválení" & vbCrLf & "Úhrady"

            ' Empty formats leave text columns as they are. Dates show day, month and year,
            ' RozdilDny shows a whole number, and every amount column shares one numeric format.
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Me.Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("RozdilDny").Format = "#0"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Fakturovano").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Typ").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Zapocet").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Factoring").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").Format = ""
            If Me.iTypSeznamu = TypSeznamu.Pohledavky Or Me.iTypSeznamu = TypSeznamu.Zavazky Then
                Me.Grd.DisplayLayout.Bands(0).Columns("Stredisko").Format = ""

            End If
            Me.Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").Format = ""

            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("TypDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("RozdilDny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Typ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Zapocet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Factoring").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            If Me.iTypSeznamu = TypSeznamu.Pohledavky Or Me.iTypSeznamu = TypSeznamu.Zavazky Then
                Me.Grd.DisplayLayout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If

            Me.Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


            ' Visible order: document numbers and dates come first, then partner, document kind,
            ' state, home-currency amounts with Mena, foreign-currency amounts with MenaCizi, and
            ' then the flags. The icon columns are assigned positions 1 and 2 after this.
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 1
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 2
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.VisiblePosition = 4
            Me.Grd.DisplayLayout.Bands(0).Columns("RozdilDny").Header.VisiblePosition = 5
            Me.Grd.DisplayLayout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 6
            Me.Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.VisiblePosition = 7
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 8
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav").Header.VisiblePosition = 9
            Me.Grd.DisplayLayout.Bands(0).Columns("Typ").Header.VisiblePosition = 10
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Zaklad").Header.VisiblePosition = 11
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_DPH").Header.VisiblePosition = 12
            Me.Grd.DisplayLayout.Bands(0).Columns("Fakturovano").Header.VisiblePosition = 13
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.VisiblePosition = 14
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva").Header.VisiblePosition = 15
            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 16
            Me.Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").Header.VisiblePosition = 17
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").Header.VisiblePosition = 18
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").Header.VisiblePosition = 19
            Me.Grd.DisplayLayout.Bands(0).Columns("MenaCizi").Header.VisiblePosition = 20
            Me.Grd.DisplayLayout.Bands(0).Columns("Zapocet").Header.VisiblePosition = 21
            Me.Grd.DisplayLayout.Bands(0).Columns("Factoring").Header.VisiblePosition = 22
            Me.Grd.DisplayLayout.Bands(0).Columns("BalikPohledavek").Header.VisiblePosition = 23
            Me.Grd.DisplayLayout.Bands(0).Columns("SkupinaStatu").Header.VisiblePosition = 24
            If Me.iTypSeznamu = TypSeznamu.Pohledavky Or Me.iTypSeznamu = TypSeznamu.Zavazky Then
                Me.Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 25
            End If


            ' Home-currency amounts share one tint, with Mena darker, and foreign-currency amounts
            ' share another, with MenaCizi darker. Each currency group therefore reads as one
            ' block.
            Me.Grd.DisplayLayout.Bands(0).Columns("Fakturovano").CellAppearance.BackColor = Color.NavajoWhite
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.BackColor = Color.NavajoWhite
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva").CellAppearance.BackColor = Color.NavajoWhite
            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.BackColor = Color.PeachPuff

            Me.Grd.DisplayLayout.Bands(0).Columns("FakturovanoCizi").CellAppearance.BackColor = Color.WhiteSmoke
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno_Cizi").CellAppearance.BackColor = Color.WhiteSmoke
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Cizi").CellAppearance.BackColor = Color.WhiteSmoke
            Me.Grd.DisplayLayout.Bands(0).Columns("MenaCizi").CellAppearance.BackColor = Color.Silver

            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Me.Grd.DisplayLayout.Bands(0).Columns("MenaCizi").Width = 45

            ' Sums follow the sign each loader gives. In Nacist lists, liabilities are negative,
            ' so a receivable with Zbyva 1 000 and a liability with Zbyva -600 total 400. In
            ' Nacist2, all amounts are positive. RozdilDny gets an average instead of a sum.
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Fakturovano", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "FakturovanoCizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Uhrazeno", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Uhrazeno_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zbyva_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Zaklad", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Zaklad_Cizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_DPH", Core.IxleZaGrid.SummaryField.SummaryFormat.Kc)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Average, "RozdilDny", Core.IxleZaGrid.SummaryField.SummaryFormat.Integer)

            'Zámek
            e.Layout.Bands(0).Columns("imgLock").Header.Caption = ""
            ' The lock column shows lock_16 in its header, and its cells get the image through the
            ' LOCKED appearance in InitializeRow. The column is pinned at position 1 and a fixed
            ' width of 30.
            e.Layout.Bands(0).Columns("imgLock").Header.Appearance.Image = My.Resources.lock_16
            e.Layout.Bands(0).Columns("imgLock").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("imgLock").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("imgLock").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("imgLock").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("imgLock").Width = 30
            e.Layout.Bands(0).Columns("imgLock").LockedWidth = True
            e.Layout.Bands(0).Columns("imgLock").MinWidth = 30

            'Ve zpracování
            e.Layout.Bands(0).Columns("imgInProg").Header.Caption = ""
            ' Header image for the in-payment-order column. Its cells receive task_16 through the
            ' INPROG appearance in InitializeRow.
            e.Layout.Bands(0).Columns("imgInProg").Header.Appearance.Image = My.Resources.task_16

            e.Layout.Bands(0).Columns("imgInProg").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("imgInProg").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("imgInProg").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("imgInProg").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("imgInProg").Width = 30
            e.Layout.Bands(0).Columns("imgInProg").MinWidth = 30
            e.Layout.Bands(0).Columns("imgInProg").LockedWidth = True

            ' Runs after every default above, with a key ending in CInt(iTypSeznamu). Each list
            ' type therefore keeps a separate saved layout; for example, Pohledavky appends 2.
            Me.IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "ZAVAZKY_POHLEDAVKY_NEW-7_1_267" & CInt(Me.iTypSeznamu))
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as the grid initializes it. Named appearances are added to the layout
    ''' once, guarded by Exists, and shared by all rows. The Stav cell then gets a colour from
    ''' IDStav, and the two icon cells get images from Je_Uhrazeno and Uzamceno.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' Creating each appearance only when its name is absent keeps the row handler from
            ' adding the same key again for every row.
            If Not Me.Grd.DisplayLayout.Appearances.Exists("LOCKED") Then
                Dim AppearanceLOCKED As New Infragistics.Win.Appearance("LOCKED")
                AppearanceLOCKED.Image = My.Resources.lock_16
                Me.Grd.DisplayLayout.Appearances.Add(AppearanceLOCKED)
            End If

            If Not Me.Grd.DisplayLayout.Appearances.Exists("INPROG") Then
                Dim AppearanceVyrizuje As New Infragistics.Win.Appearance("INPROG")
                AppearanceVyrizuje.Image = My.Resources.task_16
                Me.Grd.DisplayLayout.Appearances.Add(AppearanceVyrizuje)
            End If

            If Not Me.Grd.DisplayLayout.Appearances.Exists("STATE_RED") Then
                Dim AppearanceRED As New Infragistics.Win.Appearance("STATE_RED")
                AppearanceRED.ForeColor = Color.Crimson
                Me.Grd.DisplayLayout.Appearances.Add(AppearanceRED)
            End If

            If Not Me.Grd.DisplayLayout.Appearances.Exists("STATE_GRAY") Then
                Dim AppearanceGRAY As New Infragistics.Win.Appearance("STATE_GRAY")
                AppearanceGRAY.ForeColor = Color.DarkGray
                Me.Grd.DisplayLayout.Appearances.Add(AppearanceGRAY)
            End If

            If Not Me.Grd.DisplayLayout.Appearances.Exists("STATE_GREEN") Then
                Dim AppearanceGREEN As New Infragistics.Win.Appearance("STATE_GREEN")
                AppearanceGREEN.ForeColor = Color.Green
                Me.Grd.DisplayLayout.Appearances.Add(AppearanceGREEN)
            End If

            ' Appending an empty string turns DBNull into "", and Val of "" is 0. IDStav -1 paints
            ' Stav gray (no clear due state, or in a payment order), 0 green (before due) and 1
            ' red (overdue).
            Dim V As Double
            V = Val(e.Row.Cells("IDStav").Value & "")
            If V = -1 Then
                e.Row.Cells("Stav").Appearance = Me.Grd.DisplayLayout.Appearances("STATE_GRAY")
            ElseIf V = 0 Then
                e.Row.Cells("Stav").Appearance = Me.Grd.DisplayLayout.Appearances("STATE_GREEN")
            ElseIf V = 1 Then
                e.Row.Cells("Stav").Appearance = Me.Grd.DisplayLayout.Appearances("STATE_RED")
            End If

            ' Je_Uhrazeno 3 is the same value Nacist2 turns into VeZpracovani 1. Only that value
            ' shows the task icon.
            If Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 3 Then
                e.Row.Cells("ImgInProg").Appearance = Me.Grd.DisplayLayout.Appearances("INPROG")
            End If

            ' Uzamceno is 1 when Podpis_LEVEL6 is 1 or the document is ID_TypDokladu 2, in both
            ' loaders. Only those rows show the lock icon.
            If Val(e.Row.Cells("Uzamceno").Value & "") = 1 Then
                e.Row.Cells("ImgLock").Appearance = Me.Grd.DisplayLayout.Appearances("LOCKED")
            End If
        Catch ex As Exception
            ' Errors here are shown in a message box with Err.Description instead of going through
            ' HandleErr. The remaining steps for that row are skipped.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Edit, Kontakt and mn_Uhrady read Selected.Rows(0) in ToolClick, so they are enabled only
    ''' while at least one row is selected. The other tools are left as they are. This is called
    ''' from the constructor, around each load, and after grid key and mouse-up events.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Me.Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Kontakt").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Kontakt").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The selection can change by keyboard or by mouse, and each event re-evaluates the three
    ''' row-dependent buttons.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

#End Region

#Region "Toolbar"

    ''' <summary>
    ''' Dispatches on the tool key. Edit, mn_Uhrady and Kontakt act on the first selected row only.
    ''' Generate_Prikaz, Clear_VeZpracov and Dorovnat_HalVyrov work through the selection and then
    ''' reload with the stored list settings.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Dim I As Integer
            Dim K As Integer
            Select Case e.Tool.Key
                Case "Edit"
                    ' ID is hidden column 0 in both loaders' results. It is converted with CInt
                    ' after appending an empty string.
                    UniversalController.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID").Value & ""))
                Case "Export"
                    ' The export checks a fixed right number first and returns with nothing
                    ' exported when the check is False.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(171) = False Then Exit Sub
                    Exporting.DataExporter.ExportGrid(Me.Grd)
                ' Reloads through the private Nacist, reusing the stored list type, partner and
                ' tolerance.
                Case "Aktualizovat"
                    Nacist()
                Case "mn_Uhrady"
                    Uhrada.UHRADY_Show(CInt(Me.Grd.Selected.Rows(0).Cells("ID").Value & ""))
                Case "Kontakt"
                    ' ID_Kontakt of the first selected row opens the partner. The second argument
                    ' is this handler's module name and method name joined by an underscore.
                    Core.NETCore.Partneri.Partner.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Kontakt").Value), System.Reflection.MethodBase.GetCurrentMethod.Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod.Name.ToString)

                Case "Generate_Prikaz"
                    ' Grd.SelectedIDs goes to BankovniPrikaz.Add. Only a result above 0 triggers a
                    ' reload; 0 or a negative result leaves the list as it is.
                    If Core.NETCore.Banka.BankovniPrikaz.GetInterface.Add(Me.Grd.SelectedIDs) > 0 Then Nacist()
                Case "Clear_VeZpracov"
                    ' After the right check, each selected document's StavZavazku is set to
                    ' StavyZavazku.Nic.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(231) = False Then Exit Sub
                    For I = 0 To Me.Grd.Selected.Rows.Count - 1
                        UniversalController.StavZavazku(CInt(Me.Grd.Selected.Rows(I).Cells("ID").Value)) = UniversalController.StavyZavazku.Nic
                        ' RaiseProgress receives the total, the zero-based index and a label. With
                        ' 3 rows it is called with 3,0, then 3,1, then 3,2. The call without
                        ' arguments after the loop follows the last report.
                        MainForm.GetNew.RaiseProgress(Me.Grd.Selected.Rows.Count, I, "Změna stavu zpracování dokladu")
                    Next I
                    MainForm.GetNew.RaiseProgress()

                    ' A single reload follows the loop, after all rows have been changed.
                    Me.Nacist()
                Case "Dorovnat_HalVyrov"
                    ' Follows the Clear_VeZpracov pattern: it checks its own right, then calls
                    ' Uhrada.Dorovnat for each selected document ID, then reloads once.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(233) = False Then Exit Sub
                    For K = 0 To Me.Grd.Selected.Rows.Count - 1
                        Uhrada.Dorovnat(CInt(Me.Grd.Selected.Rows(K).Cells("ID").Value))
                        MainForm.GetNew.RaiseProgress(Me.Grd.Selected.Rows.Count, K, "Dorovnáhí úhrad dokladů")

                    Next K
                    MainForm.GetNew.RaiseProgress()

                    Me.Nacist()
            End Select
        Catch ex As Exception
            ' If one step of a loop fails, the rows processed before it keep their change and the
            ' reload after the loop is skipped.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

#End Region

#Region "Prepínání Panelů"

    ''' <summary>
    ''' Finds the row under the pointer from the last UI element entered. If that element is not a
    ''' RowUIElement itself, the handler walks up to its RowUIElement ancestor. A double-click
    ''' outside any row returns at that point.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim ugrd As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim eltt As Infragistics.Win.UIElement = ugrd.DisplayLayout.UIElement.LastElementEntered

        Dim ru As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf eltt Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            ru = CType(eltt, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ru = CType(eltt.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If ru Is Nothing Then Exit Sub
        End If
        Try

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "FIND"

    ''' <summary>
    ''' Reloads with the stored list type, partner and tolerance.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Me.Nacist()
    End Sub

#End Region

#Region "OnAsyncLoad"

    ''' <summary>
    ''' While the load runs, the caption panel and toolbar are disabled, so no search, refresh or
    ''' tool click can start another query until the load ends.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.IxlezaCaption1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables both and refreshes the button state for the selection that remains after the new
    ''' rows are loaded.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.IxlezaCaption1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True
        Me.Set_Tlacitka()

    End Sub

#End Region

    ''' <summary>
    ''' A search reloads with the stored list type, partner and tolerance. The query text passes
    ''' through IxlezaCaption1.SQL_GetTextQry inside both loaders.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Me.Nacist()
    End Sub
End Class
