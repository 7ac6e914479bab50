' These are order and item operations used when a contact-centre basket is closed. A Create
' overload builds on the base Create and then stamps the user and the customer's order number.
' Flag properties map OBJEDNAVKY columns to Booleans stored as 1 or 0. CreateItem overloads layer
' delivered and to-ship quantities, and the service item type, onto the basic CreateItem. Each
' write is a separate Provest UPDATE of one column.
Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
''' <summary>Objednavka odberatele, jak ji zaklada uzavreni kosiku kontaktniho centra (016 BasketFinisher).</summary>
Partial Public Class Objednavka

    ''' <summary>
    ''' Nova objednavka odberatele IDPartner pro prijemce IDPrijemce s dopravou IDDoprava ve skladu a
    ''' stredisku relace Session; ObjDodavatele je cislo objednavky odberatele.
    ''' </summary>
    Public Overloads Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, ByVal IDPripad As Integer, ByVal Poznamka As String, ByVal Expedice As Global.Core.Shared.Objednavky.Enums.ExpedicniMoment, ByVal ObjDodavatele As String) As Integer
        ' A Session warehouse or centre of 0 or less is passed as -1. The order kind is always
        ' Bezna.
        Dim ID As Integer = Create(IDPartner, IDPrijemce, IDDoprava, IDPripad, Poznamka, Expedice, If(Session.IDSklad > 0, Session.IDSklad, -1), If(Session.IDStredisko > 0, Session.IDStredisko, -1), InterfaceDefinition.Enums.DruhObjednavky.Bezna)
        ' When the base Create fails, its value is returned unchanged and nothing more is written.
        If ID > 0 Then
            Provest("UPDATE OBJEDNAVKY SET ID_Uzivatel=@H WHERE ID=@ID", ID, Session.IDUser)
            ' A Nothing number is stored as an empty string.
            Provest("UPDATE OBJEDNAVKY SET Cislo_Objednavky_Odberatele=@H WHERE ID=@ID", ID, If(ObjDodavatele, ""))
        End If
        Return ID
    End Function

    ''' <summary>Datum realizace (expedice) objednavky (OBJEDNAVKY.Datum_Expedice).</summary>
    Public Shared Property DateOfExpedition(ByVal ID As Integer) As Date
        Get
            Dim v = Precist(ID, "Datum_Expedice")
            ' NULL or a missing order reads as Date.MinValue, not Nothing.
            Return If(IsDate(v), CDate(v), Date.MinValue)
        End Get
        Set(ByVal value As Date)
            Provest("UPDATE OBJEDNAVKY SET Datum_Expedice=@H WHERE ID=@ID", ID, value)
        End Set
    End Property

    ''' <summary>Objednavka se realizuje samostatnym dokladem (OBJEDNAVKY.FinalDocumentSeparate).</summary>
    Public Shared Property SeparatedDocument(ByVal ID As Integer) As Boolean
        Get
            ' Val of the column text means only 1 counts as True.
            Return Val(Precist(ID, "FinalDocumentSeparate") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Provest("UPDATE OBJEDNAVKY SET FinalDocumentSeparate=@H WHERE ID=@ID", ID, If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Doklad, do ktereho se objednavka realizuje (OBJEDNAVKY.FinalDocumentType).</summary>
    Public Shared Property FinalDocumentType(ByVal ID As Integer) As Enums.OrderFinalDocumentType
        Get
            ' NULL or a missing order becomes 0 and is cast to the enum as it is.
            Return CType(CInt(Val(Precist(ID, "FinalDocumentType") & "")), Enums.OrderFinalDocumentType)
        End Get
        Set(ByVal value As Enums.OrderFinalDocumentType)
            Provest("UPDATE OBJEDNAVKY SET FinalDocumentType=@H WHERE ID=@ID", ID, CInt(value))
        End Set
    End Property

    ''' <summary>Objednavka ceka na dalsi objednavku odberatele (OBJEDNAVKY.WaitForNextOrder).</summary>
    Public Shared Property WaitForNextOrder(ByVal ID As Integer) As Boolean
        Get
            Return Val(Precist(ID, "WaitForNextOrder") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Provest("UPDATE OBJEDNAVKY SET WaitForNextOrder=@H WHERE ID=@ID", ID, If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Polozka IDPolozka je vychystana (OBJEDNAVKY_Polozky.Vychystano).</summary>
    Public Shared Property Vychystano(ByVal IDPolozka As Integer) As Boolean
        Get
            Return Polozka.JeVychystano(IDPolozka)
        End Get
        Set(ByVal value As Boolean)
            Polozka.JeVychystano(IDPolozka) = value
        End Set
    End Property

    ''' <summary>Polozka IDPolozka je za akcni cenu (OBJEDNAVKY_Polozky.ActionPrice).</summary>
    Public Shared Property AkcniCena(ByVal IDPolozka As Integer) As Boolean
        Get
            ' As with the order flags, only a stored 1 is True.
            Return Val(Polozka.Hodnota(IDPolozka, "ActionPrice") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Provest("UPDATE OBJEDNAVKY_Polozky SET ActionPrice=@H WHERE ID=@ID", IDPolozka, If(value, 1, 0))
        End Set
    End Property

    ''' <summary>
    ''' Prida polozku produktu jako CreateItem; z mnozstvi Mnozstvi je Dodano dodano a Expedovat
    ''' pripraveno k expedici (ze skladu).
    ''' </summary>
    Public Shared Function CreateItem(ByVal IDObjednavka As Integer, ByVal IDProdukt As Integer, ByVal Mnozstvi As Double, ByVal Zrusit As Double, ByVal Dodano As Double, ByVal Expedovat As Double, ByVal CenaMJ As Double, ByVal CenaMJPoSleve As Double, ByVal SlevaProcenta As Double) As Integer
        ' The base CreateItem sets Mnozstvi_Dodano to 0; the two updates below overwrite it only
        ' for a real item ID.
        Dim ID As Integer = CreateItem(IDObjednavka, IDProdukt, Mnozstvi, Zrusit, CenaMJ, CenaMJPoSleve, SlevaProcenta)
        If ID > 0 Then
            ' For example, Mnozstvi 10 with Dodano 4 and Expedovat 6 stores 4 delivered and 6
            ' ready to ship.
            Provest("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=@H WHERE ID=@ID", ID, Dodano)
            Provest("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Expedovat=@H WHERE ID=@ID", ID, Expedovat)
        End If
        Return ID
    End Function

    ''' <summary>Prida nezbozovou polozku (sluzbu, OBJEDNAVKY_Polozky.ID_TypPolozky = 2), cele mnozstvi k expedici.</summary>
    Public Shared Function CreateItemService(ByVal IDObjednavka As Integer, ByVal IDProdukt As Integer, ByVal Mnozstvi As Double, ByVal CenaMJ As Double, ByVal CenaMJPoSleve As Double, ByVal SlevaProcenta As Double) As Integer
        ' Nothing is cancelled or delivered, and the whole quantity goes to Mnozstvi_Expedovat;
        ' Mnozstvi 2 gives 2.
        Dim ID As Integer = CreateItem(IDObjednavka, IDProdukt, Mnozstvi, 0, 0, Mnozstvi, CenaMJ, CenaMJPoSleve, SlevaProcenta)
        ' This replaces the ID_TypPolozky 1 that the base CreateItem inserts. No @H is needed.
        If ID > 0 Then Provest("UPDATE OBJEDNAVKY_Polozky SET ID_TypPolozky=2 WHERE ID=@ID", ID, Nothing)
        Return ID
    End Function
End Class
End Namespace
