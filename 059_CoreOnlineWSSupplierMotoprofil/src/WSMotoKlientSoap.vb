' Declares the client-side WCF service contract for a SOAP web service. A channel or generated
' client built on this interface turns each method call into a request message and turns the reply
' back into the return value. The attributes on each method fix the SOAP action and the serializer
' for that call. Arguments are plain strings, string arrays, dates and numbers, and most
' operations return a string array. A few return a single String, Boolean, Integer or DataTable,
' and one takes and returns request and response objects. The interface holds no state and
' declares no session, so nothing in the contract ties one call to another or forces an order of
' calls.
Imports System.ServiceModel


''' <summary>
''' ConfigurationName is the contract name that client endpoint entries in the application
''' configuration must give, so changing it stops the endpoint from being found. Namespace sets the
''' XML namespace of the messages. Every Action below is that namespace followed by the operation
''' name, so an operation's action changes only if its Action string is edited.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(Namespace:="http://moto-profil.pl/", ConfigurationName:="Motoprofil.WSMotoKlientSoap")>  _
Public Interface WSMotoKlientSoap
    
    ''' <summary>
    ''' Each operation follows the same pattern. The explicit Action is sent as the SOAP action
    ''' header. ReplyAction "*" accepts a reply whatever action it carries. XmlSerializerFormat with
    ''' SupportFaults lets faults from the service come back as FaultException. With XmlSerializer,
    ''' parameter names become element names in the request, so renaming a parameter changes the
    ''' message the service receives.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocStanCeny", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocStanCeny(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet() As String) As String()
    
    ''' <summary>
    ''' Same parameters and return type as ZwrocStanCeny; only the action differs, so the service
    ''' tells the two calls apart by that header alone.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocStanCenyWlasne", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocStanCenyWlasne(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet() As String) As String()
    
    ''' <summary>
    ''' Takes the same three arguments as the two calls above, with autor appended last.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocStanCenySerwer", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocStanCenySerwer(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet() As String, ByVal autor As String) As String()
    
    ''' <summary>
    ''' Date arguments are written by XmlSerializer as xs:dateTime. That value includes the time of
    ''' day and any zone information carried by the Date's Kind, so a value taken from Date.Now
    ''' sends more than the calendar day.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocNumeryFaktur", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocNumeryFaktur(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String()
    
    ''' <summary>
    ''' The pin argument sits before data here. ZwrocNumeryWZWszystkie below takes the same first
    ''' three arguments but no date.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocNumeryWZData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocNumeryWZData(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal pin As String, ByVal data As Date) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocNumeryWZWszystkie", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocNumeryWZWszystkie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal pin As String) As String()
    
    ''' <summary>
    ''' The document is identified by numer_ksiegowy as a String, while ZwrocPozycjeWZ below
    ''' identifies its document by an Integer id.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocPozycjeFaktury", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocPozycjeFaktury(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal numer_ksiegowy As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocPozycjeWZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocPozycjeWZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal id_dokumentu As Integer) As String()
    
    ''' <summary>
    ''' Takes the list argument as a single string array. The service receives the array in the
    ''' order the caller builds it.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowary", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowary(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String) As String()
    
    ''' <summary>
    ''' Same as ZamowTowary, with nr_przekierowanego appended after the list.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryPrzekierowanie", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryPrzekierowanie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String()
    
    ''' <summary>
    ''' The Out ByRef Boolean comes first in the VB signature. Because it is marked Out, it is not
    ''' sent in the request. It comes back in the reply next to the string array, and the proxy
    ''' writes it into the caller's variable, so callers must pass a variable rather than a literal.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryPB", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryPB(<System.Runtime.InteropServices.Out()> ByRef oczekujace_utworzone As Boolean, ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String()
    
    ''' <summary>
    ''' ZamowTowaryKO, ZamowTowaryMC and ZamowTowaryMO share the shape of ZamowTowaryPrzekierowanie
    ''' exactly; the action header is the only difference between these four calls.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryKO", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryKO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryMC", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryMC(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryMO", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryMO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String()
    
    ''' <summary>
    ''' The four email variants put the redirect number before the list, the reverse of the order
    ''' used above. Positional calls therefore need different argument orders for the two groups.
    ''' The redirect parameter name also differs between some of the email variants, which changes
    ''' the element name sent.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryZPotwierdzeniemEmail", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryZPotwierdzeniemEmail(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przkierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryZPotwierdzeniemEmailMC", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryZPotwierdzeniemEmailMC(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryZPotwierdzeniemEmailMO", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryZPotwierdzeniemEmailMO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZamowTowaryWlasneEmail", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZamowTowaryWlasneEmail(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przkierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String()
    
    ''' <summary>
    ''' Same shape as ZwrocNumeryFaktur: fiks, contractor number and a Date, returning a string
    ''' array.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocDepozyty", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocDepozyty(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String()
    
    ''' <summary>
    ''' Returns one String rather than an array, so callers cannot index the result as they do for
    ''' the other contractor queries.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocInformacjeKontrahenta", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocInformacjeKontrahenta(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String) As String
    
    ''' <summary>
    ''' Takes no fiks or contractor arguments. Test and ZwrocString both map one string to one
    ''' string.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/Test", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function Test(ByVal numer As String) As String
    
    ''' <summary>
    ''' Returns an Integer instead of a string array. The KO variant below has identical parameters
    ''' and differs only in its action.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZarejestrujPlanowaneZamowienie", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZarejestrujPlanowaneZamowienie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal numer_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As Integer
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZarejestrujPlanowaneZamowienieKO", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZarejestrujPlanowaneZamowienieKO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal numer_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As Integer
    
    ''' <summary>
    ''' The only operation that takes a single request object and returns a response object. The
    ''' message layout is set by those two types rather than by parameter names.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/AutoryzacjaKlient", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AutoryzacjaKlient(ByVal request As AutoryzacjaKlientRequest) As AutoryzacjaKlientResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/PotwierdzZamowienie", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function PotwierdzZamowienie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal zamowienie_guid As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocString", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocString(ByVal s As String) As String
    
    ''' <summary>
    ''' Returns a Boolean. The nazwa_filli parameter name, as written, is the element name sent on
    ''' the wire.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/AutoryzacjaKlientFilia", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AutoryzacjaKlientFilia(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nazwa_filli As String) As Boolean
    
    ''' <summary>
    ''' Takes nr_motonet rather than nr_kontrahenta_motonet, so this request carries a differently
    ''' named element from the other contractor calls.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZarejestrujWydrukDokumentu", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZarejestrujWydrukDokumentu(ByVal fiks As String, ByVal nr_motonet As String, ByVal nr_dokumentu As String, ByVal data As Date) As Boolean
    
    ''' <summary>
    ''' DataTable implements IXmlSerializable, so the reply carries the table's schema together with
    ''' its rows, and the caller receives a filled DataTable. Here motonet comes before fiks, the
    ''' reverse of the order used by most calls above.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocNoweFaktury", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocNoweFaktury(ByVal motonet As String, ByVal fiks As String, ByVal pin As String) As System.Data.DataTable
    
    ''' <summary>
    ''' Takes the invoice number as a String, while ZwrocPozycjeFakturyDostawcy below takes a Long
    ''' id; callers must pass the matching type.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocDaneFakturyDostawcy", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocDaneFakturyDostawcy(ByVal numerFaktury As String, ByVal motonet As String, ByVal fiks As String, ByVal pin As String) As System.Data.DataTable
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocPozycjeFakturyDostawcy", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocPozycjeFakturyDostawcy(ByVal idFaktury As Long, ByVal motonet As String, ByVal fiks As String, ByVal pin As String) As System.Data.DataTable
    
    ''' <summary>
    ''' Declared as a Sub, but it is not marked one-way. The call is therefore still request-reply:
    ''' the caller waits for an empty reply, and faults from the service are still raised.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/PotwierdzenieOdbioruDokumentu", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Sub PotwierdzenieOdbioruDokumentu(ByVal numer As String, ByVal motonet As String, ByVal fiks As String, ByVal pin As String)
    
    ''' <summary>
    ''' Same motonet-then-fiks order as the DataTable calls, with no pin, taking and returning
    ''' string arrays.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocDaneArtykulu", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocDaneArtykulu(ByVal motonet As String, ByVal fiks As String, ByVal lista() As String) As String()
    
    ''' <summary>
    ''' DajSlownikMarek and DajSlownikGenerykow take only jezyk and no contractor arguments.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/DajSlownikMarek", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DajSlownikMarek(ByVal jezyk As String) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/DajSlownikGenerykow", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DajSlownikGenerykow(ByVal jezyk As String) As String()
    
    ''' <summary>
    ''' Order here is fiks, motonet, pin, not the motonet, fiks, pin order of ZwrocNoweFaktury, so
    ''' positional calls must follow each signature separately.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocStany", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocStany(ByVal fiks As String, ByVal motonet As String, ByVal pin As String) As String()
    
    ''' <summary>
    ''' Takes motonet first and a Date, returning a string array.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocNaglowkiLZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocNaglowkiLZ(ByVal motonet As String, ByVal fiks As String, ByVal data_wprowadzenia As Date) As String()
    
    ''' <summary>
    ''' Takes an Integer doksp_id and returns a single String. ZapiszPobranieDanychLZ below takes an
    ''' Integer pobrane_id and returns a Boolean.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/PobierzDaneLZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function PobierzDaneLZ(ByVal fiks As String, ByVal motonet As String, ByVal doksp_id As Integer) As String
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZapiszPobranieDanychLZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZapiszPobranieDanychLZ(ByVal fiks As String, ByVal motonet As String, ByVal pobrane_id As Integer) As Boolean
    
    ''' <summary>
    ''' Delivery notes (LZ) and credit notes (FKZ) of a day, and the lines of one of them, as 023 calls them.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocNumeryLZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocNumeryLZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String()
    
    ''' <summary>
    ''' Takes id_dokumentu as a String. ZwrocPozycjeFKZ and ZwrocPozycjeWZ take it as an Integer, so
    ''' code that reuses one id for several of these calls must convert it.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocPozycjeLZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocPozycjeLZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal id_dokumentu As String) As String()
    
    ''' <summary>
    ''' Same parameters and return type as ZwrocNumeryLZ; only the action header differs.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocNumeryFKZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocNumeryFKZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://moto-profil.pl/ZwrocPozycjeFKZ", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ZwrocPozycjeFKZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal id_dokumentu As Integer) As String()
    
End Interface
