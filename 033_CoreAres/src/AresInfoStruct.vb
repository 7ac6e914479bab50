''' <summary>
''' Legal form read from ARES (D_KPF): 101, 112, 121, anything else.
''' </summary>
Public Enum PravniForma
    ''' <summary>
    ''' Zero is the enum's default, so an AresInfoStruct that was never filled carries NoTypInfo.
    ''' </summary>
    NoTypInfo = 0
    FyzickaOsobaNazapsanavOR = 101
    SpolecnostsRucenimOmezenym = 112
    AkciovaSpolecnost = 121
End Enum

''' <summary>
''' What ARESInfo.ProcessData reads about one company.
''' </summary>
Public Structure AresInfoStruct
    ''' <summary>
    ''' A default-constructed value has Valid False, strings Nothing and numbers zero until
    ''' ProcessData fills them.
    ''' </summary>
    Public Valid As Boolean
    Public IC As String
    Public DIC As String
    Public Nazev As String
    Public Jmeno As String
    Public Prijmeni As String
    Public Privlastek As String
    Public AdresaUlice As String
    Public CisloPopisne As String
    Public CisloOrientacni As String
    Public AdresaMesto As String
    Public AdresaPSC As String
    Public AdresaOkres As String
    Public AdresaStat As Integer
    Public PravniForma As PravniForma
    Public PravniFormaSlovy As String
    Public Spis As String
    Public Insolvence As Boolean
    Public overeniPlatceStatus As Boolean
    Public NespolehlivyPlatce As Boolean
    ''' <summary>
    ''' The structure's default leaves this list Nothing, and copying the structure copies only the
    ''' reference, so both copies share one list.
    ''' </summary>
    Public BankUcty As List(Of String)
End Structure
