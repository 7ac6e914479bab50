' Lists the kinds of selection that the print functions hand to a report. No member has an
' explicit value, so each takes its position from zero: Akce_set is 0 and qryPDF is 41. Inserting
' a member renumbers every member after it.
Namespace Printing.Enums
''' <summary>
''' Druh vyberu (qry), ktery tiskove funkce predavaji sestave (cleny, jak je volajici jmenuji).
''' </summary>
Public Enum QryType
    Akce_set
    Aktualni_Pohled
    AlwaysPrint
    AutoDetekce
    CheckExist
    Cislo_Faktury
    DataSet
    Doklad
    Dokument
    First
    GoDirectlyToPrinter
    ID
    ITEM
    JinyTyp
    Kniha
    MsSQL
    Nahled
    NakladovyList
    Name
    OBJEDNAVKY_Dodavatele_GID
    ObjednavkaZeSkladu
    PDF
    Preview
    Proforma
    QRY
    QryType_Prufil
    Report
    RetezecParametru
    Rozvoz_Transfer
    Selection
    SendToPdf
    TisknoutZTabulky
    View
    VydanaFaktura
    Vydejka
    Vysledek_print
    WithParameters
    ZpetneListyDodavatelum
    ZpetneListyDodavatelumPoList
    ''' <summary>
    ''' The lower-case members come after the upper-case ones, so faVydejka is 39 and qryInfo is 40.
    ''' </summary>
    faVydejka
    qryInfo
    qryPDF
End Enum
End Namespace
