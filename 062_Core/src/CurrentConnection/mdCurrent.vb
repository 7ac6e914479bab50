Namespace CurrentConnection
''' <summary>
''' Stav aktualniho pripojeni: spojeni ADODB, pripojovaci soubor, licence, prihlaseny uzivatel a
''' informace o relaci (stredisko a sklad). Nastavuje ho start aplikace (IxlezaAppFramework).
''' </summary>
Public Module mdCurrent

#Region "Pripojeni"
    Private iADO As ADODB.Connection = Nothing
    Private iADOFiles As ADODB.Connection = Nothing
    Private iConnectFile As Core.DBConnector.DBConnector.ConnectFile = Nothing
    Private iPooling As Boolean = True

    ''' <summary>
    ''' Spojeni ADODB na datovou databazi.
    ''' </summary>
    Public ReadOnly Property ADO As ADODB.Connection
        Get
            Return iADO
        End Get
    End Property

    ''' <summary>
    ''' Spojeni ADODB na databazi souboru.
    ''' </summary>
    Public ReadOnly Property ADOFiles As ADODB.Connection
        Get
            Return iADOFiles
        End Get
    End Property

    ''' <summary>
    ''' Pripojovaci soubor, se kterym se aplikace pripojila k serveru.
    ''' </summary>
    Public ReadOnly Property ConnectFile As Core.DBConnector.DBConnector.ConnectFile
        Get
            Return iConnectFile
        End Get
    End Property

    Public ReadOnly Property Pooling As Boolean
        Get
            Return iPooling
        End Get
    End Property

    Public Sub SetConnection(ByVal ADODBConnection As ADODB.Connection, ByVal ConnectFile As Core.DBConnector.DBConnector.ConnectFile, ByVal Pooling As Boolean)
        iADO = ADODBConnection
        iConnectFile = ConnectFile
        iPooling = Pooling
    End Sub

    Public Sub SetConnectionFiles(ByVal ADODBConnection As ADODB.Connection)
        iADOFiles = ADODBConnection
    End Sub

    ''' <summary>
    ''' Otevre spojeni ADODB (data i soubory) podle pripojovaciho souboru, pokud jeste otevrena
    ''' nejsou. Spojeni z dialogu pripojeni uz otevrena jsou a zustanou, jak jsou.
    ''' </summary>
    Public Sub InitCurrnetConnection()
        If iConnectFile Is Nothing Then Exit Sub
        With iConnectFile
            If iADO Is Nothing Then iADO = New ADODB.Connection
            If iADO.State = ADODB.ObjectStateEnum.adStateClosed Then
                iADO.ConnectionTimeout = .DBConTimeout
                iADO.Open(ADODBConnectionString(.DBServerName, .DBDatabaseName), .DBUserName, .DBUserPwd)
            End If
            If iADOFiles Is Nothing Then iADOFiles = New ADODB.Connection
            If iADOFiles.State = ADODB.ObjectStateEnum.adStateClosed Then
                iADOFiles.ConnectionTimeout = .DBFilesConTimeout
                iADOFiles.Open(ADODBConnectionString(.DBFilesServerName, .DBFilesDatabaseName), .DBFilesUserName, .DBFilesUserPwd)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Stejny tvar jako v dialogu pripojeni (047): jmeno a heslo se predavaji do Open zvlast.
    ''' </summary>
    Private Function ADODBConnectionString(ByVal Server As String, ByVal Database As String) As String
        Return "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=" & Database & ";Data Source=" & Server & ";Pooling=" & IIf(iPooling, "true", "false")
    End Function
#End Region

#Region "Licence"
    Private iLicence As Core.NETCore.Licencing.Licence = Nothing

    Public ReadOnly Property Licence As Core.NETCore.Licencing.Licence
        Get
            Return iLicence
        End Get
    End Property

    Public Sub SetLicence(ByVal Licence As Core.NETCore.Licencing.Licence)
        iLicence = Licence
    End Sub
#End Region

#Region "Relace"
    ''' <summary>
    ''' Prihlaseny uzivatel (nastavuje se po prihlaseni).
    ''' </summary>
    Public Property User As Core.Login.ActiveUser = Nothing

    ''' <summary>
    ''' Stredisko a sklad prave prihlaseneho uzivatele.
    ''' </summary>
    Public Property GetCurrentSessionInfo As CurrentSessionInfo = New CurrentSessionInfo(-1, -1)

    Public Property IDProvozovna As Integer = -1

    ''' <summary>
    ''' Partner (zakaznik), se kterym uzivatel prave pracuje; -1 = zadny.
    ''' </summary>
    Public Property IDPartner As Integer = -1

    ''' <summary>
    ''' Prijemce (dodaci adresa) partnera IDPartner; -1 = zadny.
    ''' </summary>
    Public Property IDPrijemce As Integer = -1

    ''' <summary>
    ''' Soubor vizualniho stylu aplikace.
    ''' </summary>
    Public Property AppStyle As String = ""
#End Region

End Module
End Namespace
