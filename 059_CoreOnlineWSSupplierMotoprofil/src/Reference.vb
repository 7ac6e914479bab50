Option Strict On
Option Explicit On



''' <summary>
''' IsWrapped:=true places the four body members inside one element named AutoryzacjaKlient in the
''' service namespace, so the wrapper name and namespace must match what the service expects or the
''' call will not bind to the operation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="AutoryzacjaKlient", WrapperNamespace:="http://moto-profil.pl/", IsWrapped:=true)>  _
Public Class AutoryzacjaKlientRequest
    
    ''' <summary>
    ''' The Order values fix the sequence of child elements on the wire. Renumbering or reordering
    ''' these fields changes the XML the service receives even though the VB code still compiles.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://moto-profil.pl/", Order:=0)>  _
    Public kod As String
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://moto-profil.pl/", Order:=1)>  _
    Public wersja As String
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://moto-profil.pl/", Order:=2)>  _
    Public fiks As String
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://moto-profil.pl/", Order:=3)>  _
    Public motonet As String
    
    ''' <summary>
    ''' Leaves all four fields Nothing so an instance can be created empty and then filled field by
    ''' field, which is how the convenience AutoryzacjaKlient overload builds its request.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the arguments into the fields as given, with no checks, so Nothing or empty strings
    ''' are sent exactly as passed.
    ''' </summary>
    Public Sub New(ByVal kod As String, ByVal wersja As String, ByVal fiks As String, ByVal motonet As String)
        MyBase.New
        Me.kod = kod
        Me.wersja = wersja
        Me.fiks = fiks
        Me.motonet = motonet
    End Sub
End Class

''' <summary>
''' Wrapped response contract; its wrapper element name has to match the service's reply element for
''' the two body members to be read back.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="AutoryzacjaKlientResponse", WrapperNamespace:="http://moto-profil.pl/", IsWrapped:=true)>  _
Public Class AutoryzacjaKlientResponse
    
    ''' <summary>
    ''' DataType base64Binary tells the XmlSerializer to read and write this byte array as base64
    ''' text inside the element, so callers work with raw bytes and never see the encoded string.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://moto-profil.pl/", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public AutoryzacjaKlientResult() As Byte
    
    ''' <summary>
    ''' Second body member, read after the result by Order. An instance built with the parameterless
    ''' constructor holds False here until deserialization sets it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://moto-profil.pl/", Order:=1)>  _
    Public poprawny As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Convenience constructor that stores the given array reference and flag directly.
    ''' </summary>
    Public Sub New(ByVal AutoryzacjaKlientResult() As Byte, ByVal poprawny As Boolean)
        MyBase.New
        Me.AutoryzacjaKlientResult = AutoryzacjaKlientResult
        Me.poprawny = poprawny
    End Sub
End Class

''' <summary>
''' Typed proxy built on ClientBase: the base class creates the channel from the endpoint chosen by
''' the constructor, and each forwarding method below calls through that channel. As with any
''' ClientBase, the instance should be closed or aborted when finished so the channel is released.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class WSMotoKlientSoapClient
    Inherits System.ServiceModel.ClientBase(Of Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap)
    Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap
    
    ''' <summary>
    ''' With no arguments ClientBase looks up the endpoint for this contract in application
    ''' configuration, and throws if it cannot resolve a single matching endpoint.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Picks a named endpoint element from configuration, which is useful when the config file
    ''' defines more than one endpoint for this contract.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Takes binding and behaviors from the named configuration but sends to the given address
    ''' string, which overrides the address in the config.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Needs no configuration file: binding and address come entirely from code.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' A representative forwarding method. Service faults and transport failures surface as WCF
    ''' exceptions from the channel call, and the returned array is whatever the service sent back.
    ''' </summary>
    Public Function ZwrocStanCeny(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocStanCeny
        Return MyBase.Channel.ZwrocStanCeny(fiks, nr_kontrahenta_motonet, lista_nr_motonet)
    End Function
    
    Public Function ZwrocStanCenyWlasne(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocStanCenyWlasne
        Return MyBase.Channel.ZwrocStanCenyWlasne(fiks, nr_kontrahenta_motonet, lista_nr_motonet)
    End Function
    
    Public Function ZwrocStanCenySerwer(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet() As String, ByVal autor As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocStanCenySerwer
        Return MyBase.Channel.ZwrocStanCenySerwer(fiks, nr_kontrahenta_motonet, lista_nr_motonet, autor)
    End Function
    
    Public Function ZwrocNumeryFaktur(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocNumeryFaktur
        Return MyBase.Channel.ZwrocNumeryFaktur(fiks, nr_kontrahenta_motonet, data)
    End Function
    
    Public Function ZwrocNumeryWZData(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal pin As String, ByVal data As Date) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocNumeryWZData
        Return MyBase.Channel.ZwrocNumeryWZData(fiks, nr_kontrahenta_motonet, pin, data)
    End Function
    
    Public Function ZwrocNumeryWZWszystkie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal pin As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocNumeryWZWszystkie
        Return MyBase.Channel.ZwrocNumeryWZWszystkie(fiks, nr_kontrahenta_motonet, pin)
    End Function
    
    Public Function ZwrocPozycjeFaktury(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal numer_ksiegowy As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocPozycjeFaktury
        Return MyBase.Channel.ZwrocPozycjeFaktury(fiks, nr_kontrahenta_motonet, numer_ksiegowy)
    End Function
    
    Public Function ZwrocPozycjeWZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal id_dokumentu As Integer) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocPozycjeWZ
        Return MyBase.Channel.ZwrocPozycjeWZ(fiks, nr_kontrahenta_motonet, id_dokumentu)
    End Function
    
    Public Function ZamowTowary(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowary
        Return MyBase.Channel.ZamowTowary(fiks, nr_kontrahenta_motonet, lista_nr_motonet_ilosc)
    End Function
    
    ''' <summary>
    ''' The redirection variants of ZamowTowary add nr_przekierowanego as the last argument, after
    ''' the item list.
    ''' </summary>
    Public Function ZamowTowaryPrzekierowanie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryPrzekierowanie
        Return MyBase.Channel.ZamowTowaryPrzekierowanie(fiks, nr_kontrahenta_motonet, lista_nr_motonet_ilosc, nr_przekierowanego)
    End Function
    
    ''' <summary>
    ''' The out flag comes first in the signature and is passed ByRef to the channel, which writes
    ''' the service's value back into the caller's variable when the call returns.
    ''' </summary>
    Public Function ZamowTowaryPB(<System.Runtime.InteropServices.OutAttribute()> ByRef oczekujace_utworzone As Boolean, ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryPB
        Return MyBase.Channel.ZamowTowaryPB(oczekujace_utworzone, fiks, nr_kontrahenta_motonet, lista_nr_motonet_ilosc, nr_przekierowanego)
    End Function
    
    Public Function ZamowTowaryKO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryKO
        Return MyBase.Channel.ZamowTowaryKO(fiks, nr_kontrahenta_motonet, lista_nr_motonet_ilosc, nr_przekierowanego)
    End Function
    
    Public Function ZamowTowaryMC(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryMC
        Return MyBase.Channel.ZamowTowaryMC(fiks, nr_kontrahenta_motonet, lista_nr_motonet_ilosc, nr_przekierowanego)
    End Function
    
    Public Function ZamowTowaryMO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal lista_nr_motonet_ilosc() As String, ByVal nr_przekierowanego As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryMO
        Return MyBase.Channel.ZamowTowaryMO(fiks, nr_kontrahenta_motonet, lista_nr_motonet_ilosc, nr_przekierowanego)
    End Function
    
    ''' <summary>
    ''' Unlike the ZamowTowary variants above, the email-confirmation variants take the redirection
    ''' number before the item list. Both are Strings and String arrays in different positions, so
    ''' swapping arguments here breaks compilation only for the array.
    ''' </summary>
    Public Function ZamowTowaryZPotwierdzeniemEmail(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przkierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryZPotwierdzeniemEmail
        Return MyBase.Channel.ZamowTowaryZPotwierdzeniemEmail(fiks, nr_kontrahenta_motonet, nr_przkierowanego, lista_nr_motonet_ilosc)
    End Function
    
    Public Function ZamowTowaryZPotwierdzeniemEmailMC(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryZPotwierdzeniemEmailMC
        Return MyBase.Channel.ZamowTowaryZPotwierdzeniemEmailMC(fiks, nr_kontrahenta_motonet, nr_przekierowanego, lista_nr_motonet_ilosc)
    End Function
    
    Public Function ZamowTowaryZPotwierdzeniemEmailMO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryZPotwierdzeniemEmailMO
        Return MyBase.Channel.ZamowTowaryZPotwierdzeniemEmailMO(fiks, nr_kontrahenta_motonet, nr_przekierowanego, lista_nr_motonet_ilosc)
    End Function
    
    Public Function ZamowTowaryWlasneEmail(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nr_przkierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZamowTowaryWlasneEmail
        Return MyBase.Channel.ZamowTowaryWlasneEmail(fiks, nr_kontrahenta_motonet, nr_przkierowanego, lista_nr_motonet_ilosc)
    End Function
    
    Public Function ZwrocDepozyty(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocDepozyty
        Return MyBase.Channel.ZwrocDepozyty(fiks, nr_kontrahenta_motonet, data)
    End Function
    
    Public Function ZwrocInformacjeKontrahenta(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String) As String Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocInformacjeKontrahenta
        Return MyBase.Channel.ZwrocInformacjeKontrahenta(fiks, nr_kontrahenta_motonet)
    End Function
    
    Public Function Test(ByVal numer As String) As String Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.Test
        Return MyBase.Channel.Test(numer)
    End Function
    
    ''' <summary>
    ''' Returns an Integer from the service instead of a String array; its meaning is set by the
    ''' service.
    ''' </summary>
    Public Function ZarejestrujPlanowaneZamowienie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal numer_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As Integer Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZarejestrujPlanowaneZamowienie
        Return MyBase.Channel.ZarejestrujPlanowaneZamowienie(fiks, nr_kontrahenta_motonet, numer_przekierowanego, lista_nr_motonet_ilosc)
    End Function
    
    Public Function ZarejestrujPlanowaneZamowienieKO(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal numer_przekierowanego As String, ByVal lista_nr_motonet_ilosc() As String) As Integer Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZarejestrujPlanowaneZamowienieKO
        Return MyBase.Channel.ZarejestrujPlanowaneZamowienieKO(fiks, nr_kontrahenta_motonet, numer_przekierowanego, lista_nr_motonet_ilosc)
    End Function
    
    ''' <summary>
    ''' Interface implementation for the message-contract form. EditorBrowsable Advanced hides it
    ''' from IntelliSense so callers normally use the flattened overload below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AutoryzacjaKlient(ByVal request As Core.OnlineWSSupplier.Motoprofil.AutoryzacjaKlientRequest) As Core.OnlineWSSupplier.Motoprofil.AutoryzacjaKlientResponse Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.AutoryzacjaKlient
        Return MyBase.Channel.AutoryzacjaKlient(request)
    End Function
    
    ''' <summary>
    ''' This overload is not part of the interface. It turns four plain strings into the wrapped
    ''' request and returns only the byte payload, while the validity flag comes back through the
    ''' ByRef parameter.
    ''' </summary>
    Public Function AutoryzacjaKlient(ByVal kod As String, ByVal wersja As String, ByVal fiks As String, ByVal motonet As String, <System.Runtime.InteropServices.OutAttribute()> ByRef poprawny As Boolean) As Byte()
        ' Starts from an empty request and assigns each field, which gives the same result as the
        ' four-argument constructor.
        Dim inValue As Core.OnlineWSSupplier.Motoprofil.AutoryzacjaKlientRequest = New Core.OnlineWSSupplier.Motoprofil.AutoryzacjaKlientRequest()
        inValue.kod = kod
        inValue.wersja = wersja
        inValue.fiks = fiks
        inValue.motonet = motonet
        ' Casting Me to the contract interface makes the call go through the
        ' interface-implementing method above and so through the channel, rather than resolving to
        ' another overload by name.
        Dim retVal As Core.OnlineWSSupplier.Motoprofil.AutoryzacjaKlientResponse = CType(Me,Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap).AutoryzacjaKlient(inValue)
        ' Assigned only after the call returns. If the call throws, this line is never reached and
        ' the caller's variable keeps the value it had before.
        poprawny = retVal.poprawny
        Return retVal.AutoryzacjaKlientResult
    End Function
    
    ''' <summary>
    ''' Takes the order identifier as a plain String; its format is not checked here.
    ''' </summary>
    Public Function PotwierdzZamowienie(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal zamowienie_guid As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.PotwierdzZamowienie
        Return MyBase.Channel.PotwierdzZamowienie(fiks, nr_kontrahenta_motonet, zamowienie_guid)
    End Function
    
    Public Function ZwrocString(ByVal s As String) As String Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocString
        Return MyBase.Channel.ZwrocString(s)
    End Function
    
    ''' <summary>
    ''' Returns the service's Boolean directly, so a False answer and a normal completion look the
    ''' same apart from the value.
    ''' </summary>
    Public Function AutoryzacjaKlientFilia(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal nazwa_filli As String) As Boolean Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.AutoryzacjaKlientFilia
        Return MyBase.Channel.AutoryzacjaKlientFilia(fiks, nr_kontrahenta_motonet, nazwa_filli)
    End Function
    
    ''' <summary>
    ''' Dates are passed as VB Date values and serialized by the channel; no time-zone conversion
    ''' happens in this proxy.
    ''' </summary>
    Public Function ZarejestrujWydrukDokumentu(ByVal fiks As String, ByVal nr_motonet As String, ByVal nr_dokumentu As String, ByVal data As Date) As Boolean Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZarejestrujWydrukDokumentu
        Return MyBase.Channel.ZarejestrujWydrukDokumentu(fiks, nr_motonet, nr_dokumentu, data)
    End Function
    
    ''' <summary>
    ''' This method and the two that follow return a System.Data.DataTable that the channel
    ''' deserializes from the reply, so callers read columns by whatever names the service supplies.
    ''' Note that these take motonet before fiks, the reverse of most methods above.
    ''' </summary>
    Public Function ZwrocNoweFaktury(ByVal motonet As String, ByVal fiks As String, ByVal pin As String) As Global.System.Data.DataTable Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocNoweFaktury
        Return MyBase.Channel.ZwrocNoweFaktury(motonet, fiks, pin)
    End Function
    
    Public Function ZwrocDaneFakturyDostawcy(ByVal numerFaktury As String, ByVal motonet As String, ByVal fiks As String, ByVal pin As String) As Global.System.Data.DataTable Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocDaneFakturyDostawcy
        Return MyBase.Channel.ZwrocDaneFakturyDostawcy(numerFaktury, motonet, fiks, pin)
    End Function
    
    ''' <summary>
    ''' The invoice identifier here is a Long, whereas the document identifiers in ZwrocPozycjeWZ
    ''' and ZwrocPozycjeFKZ are Integers.
    ''' </summary>
    Public Function ZwrocPozycjeFakturyDostawcy(ByVal idFaktury As Long, ByVal motonet As String, ByVal fiks As String, ByVal pin As String) As Global.System.Data.DataTable Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocPozycjeFakturyDostawcy
        Return MyBase.Channel.ZwrocPozycjeFakturyDostawcy(idFaktury, motonet, fiks, pin)
    End Function
    
    ''' <summary>
    ''' Declared as a Sub, so nothing comes back: the only sign of success is that no exception is
    ''' thrown.
    ''' </summary>
    Public Sub PotwierdzenieOdbioruDokumentu(ByVal numer As String, ByVal motonet As String, ByVal fiks As String, ByVal pin As String) Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.PotwierdzenieOdbioruDokumentu
        MyBase.Channel.PotwierdzenieOdbioruDokumentu(numer, motonet, fiks, pin)
    End Sub
    
    ''' <summary>
    ''' The item list is forwarded as a String array, and the reply is one String per entry in
    ''' whatever form the service uses.
    ''' </summary>
    Public Function ZwrocDaneArtykulu(ByVal motonet As String, ByVal fiks As String, ByVal lista() As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocDaneArtykulu
        Return MyBase.Channel.ZwrocDaneArtykulu(motonet, fiks, lista)
    End Function
    
    ''' <summary>
    ''' Both dictionary calls take only a language string and need no customer identifiers.
    ''' </summary>
    Public Function DajSlownikMarek(ByVal jezyk As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.DajSlownikMarek
        Return MyBase.Channel.DajSlownikMarek(jezyk)
    End Function
    
    Public Function DajSlownikGenerykow(ByVal jezyk As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.DajSlownikGenerykow
        Return MyBase.Channel.DajSlownikGenerykow(jezyk)
    End Function
    
    ''' <summary>
    ''' Argument order here is fiks, motonet, pin, while ZwrocNoweFaktury uses motonet, fiks, pin.
    ''' All three are Strings, so Option Strict will not catch a swap.
    ''' </summary>
    Public Function ZwrocStany(ByVal fiks As String, ByVal motonet As String, ByVal pin As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocStany
        Return MyBase.Channel.ZwrocStany(fiks, motonet, pin)
    End Function
    
    ''' <summary>
    ''' Starts with motonet, unlike the neighbouring LZ methods that start with fiks.
    ''' </summary>
    Public Function ZwrocNaglowkiLZ(ByVal motonet As String, ByVal fiks As String, ByVal data_wprowadzenia As Date) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocNaglowkiLZ
        Return MyBase.Channel.ZwrocNaglowkiLZ(motonet, fiks, data_wprowadzenia)
    End Function
    
    ''' <summary>
    ''' Returns a single String for one document id rather than an array.
    ''' </summary>
    Public Function PobierzDaneLZ(ByVal fiks As String, ByVal motonet As String, ByVal doksp_id As Integer) As String Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.PobierzDaneLZ
        Return MyBase.Channel.PobierzDaneLZ(fiks, motonet, doksp_id)
    End Function
    
    ''' <summary>
    ''' Takes an Integer id and reports the service's Boolean result.
    ''' </summary>
    Public Function ZapiszPobranieDanychLZ(ByVal fiks As String, ByVal motonet As String, ByVal pobrane_id As Integer) As Boolean Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZapiszPobranieDanychLZ
        Return MyBase.Channel.ZapiszPobranieDanychLZ(fiks, motonet, pobrane_id)
    End Function
    Public Function ZwrocNumeryLZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocNumeryLZ
        Return MyBase.Channel.ZwrocNumeryLZ(fiks, nr_kontrahenta_motonet, data)
    End Function
    
    ''' <summary>
    ''' The document id is a String here, while ZwrocPozycjeWZ and ZwrocPozycjeFKZ take an Integer,
    ''' so callers must convert to match each signature.
    ''' </summary>
    Public Function ZwrocPozycjeLZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal id_dokumentu As String) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocPozycjeLZ
        Return MyBase.Channel.ZwrocPozycjeLZ(fiks, nr_kontrahenta_motonet, id_dokumentu)
    End Function
    
    Public Function ZwrocNumeryFKZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal data As Date) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocNumeryFKZ
        Return MyBase.Channel.ZwrocNumeryFKZ(fiks, nr_kontrahenta_motonet, data)
    End Function
    
    ''' <summary>
    ''' Pairs with ZwrocNumeryFKZ: both forward unchanged to the channel, with the document id
    ''' passed as an Integer.
    ''' </summary>
    Public Function ZwrocPozycjeFKZ(ByVal fiks As String, ByVal nr_kontrahenta_motonet As String, ByVal id_dokumentu As Integer) As String() Implements Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoap.ZwrocPozycjeFKZ
        Return MyBase.Channel.ZwrocPozycjeFKZ(fiks, nr_kontrahenta_motonet, id_dokumentu)
    End Function
End Class
