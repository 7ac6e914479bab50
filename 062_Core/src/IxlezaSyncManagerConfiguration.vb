' Holds one central synchronization profile as a plain object: ID, Name and Description have their
' own columns in GLOBAL_CentralSyncConfiguration, and every other public property is serialized
' with XmlSerializer into the Configuration column. The constructor that takes an ID reads the row
' and deserializes the XML into a temporary instance. It then copies the stored settings onto
' itself. Save serializes the current instance and either inserts a row or updates the existing
' one. The nested ConnectionConfiguration carries the central server credentials and opens a new
' SqlConnection each time its Connection property is read.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml.Serialization
''' <summary>
''' Profil centralni synchronizace. Ulozen v GLOBAL_CentralSyncConfiguration (ID -1 = zakladni
''' konfigurace); nastaveni se drzi jako XML ve sloupci Configuration.
''' </summary>
Public Class IxlezaSyncManagerConfiguration

    ''' <summary>
    ''' XmlSerializer writes enum values by member name, so renaming a member stops saved profiles
    ''' from loading; the numbers are also the combo values in IxlezaSyncManagerUI.
    ''' </summary>
    Public Enum SyncTypes As Integer
        fullDownload = 0
        Differential = 1
    End Enum

    ''' <summary>
    ''' Spojeni na centralni (sync) server a prihlaseni uzivatele na nem.
    ''' </summary>
    Public Class ConnectionConfiguration
        Public Property SyncServerLogin As String = ""
        Public Property SyncServerPwd As String = ""
        ''' <summary>
        ''' The Connection property builds its connection string only from Server, Database, User
        ''' and Pwd.
        ''' </summary>
        Public Property Server As String = ""
        Public Property User As String = ""
        Public Property Pwd As String = ""
        Public Property Database As String = ""

        ''' <summary>
        ''' Nove otevrene spojeni na centralni databazi.
        ''' </summary>
        <XmlIgnore()> Public ReadOnly Property Connection As SqlConnection
            Get
                Dim b As New SqlConnectionStringBuilder With {.DataSource = Server, .InitialCatalog = Database, .UserID = User, .Password = Pwd}
                Dim c As New SqlConnection(b.ConnectionString)
                ' Each read opens a new connection and returns it open, so the caller owns it and
                ' must close it; Open throws if the server cannot be reached.
                c.Open()
                Return c
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Dodavatel na centralnim serveru a jemu prirazeny partner v lokalni databazi.
    ''' </summary>
    Public Class SupplierConfig
        Public Property IDOnCentral As Integer
        Public Property IDOnLocal As Integer
        Public Property Selected As Boolean
    End Class

    ''' <summary>
    ''' These three are XmlIgnore because they are stored in their own columns; this also keeps the
    ''' copy loop in New(ID) from overwriting them.
    ''' </summary>
    <XmlIgnore()> Public Property ID As Integer = -1
    <XmlIgnore()> Public Property Name As String = ""
    <XmlIgnore()> Public Property Description As String = ""

    ''' <summary>
    ''' Initialized inline so that a new profile, or one loaded from XML that lacks these elements,
    ''' holds empty objects instead of Nothing.
    ''' </summary>
    Public Property ConnectionSetting As New ConnectionConfiguration
    Public Property SyncType As SyncTypes = SyncTypes.fullDownload
    Public Property Suppliers As New List(Of SupplierConfig)
    Public Property FilterBrands As New List(Of String)
    Public Property FilterSuppliers As New List(Of Integer)
    Public Property ALLFilterBrands As New List(Of String)
    Public Property PrimarySupplierFilterBrands As New List(Of String)

    ' Sync skupin
    Public Property chkSynchronizovatSkupiny As Boolean
    Public Property chkSkupiny_Vytvorit As Boolean
    Public Property chkSkupiny_Aktualizovat As Boolean
    Public Property ReplaceName As Boolean
    Public Property ReplaceName2 As Boolean
    Public Property chkSkupiny_MOC As Boolean
    Public Property chkSkupiny_PrepocetPC As Boolean
    Public Property chkSkupiny_PrepsatZamcene As Boolean
    Public Property SyncRefferencePrice As Boolean
    Public Property chkSkupiny_Identifikatory As Boolean
    Public Property chkSkupiny_IdentifikatorySloucit As Boolean
    Public Property nmSkupiny_IdentifikatorySloucitCislo As Integer
    Public Property FilterBrandsEnabled As Boolean
    Public Property FilterSuppliersEnabled As Boolean
    Public Property ProductNewsInfo As Boolean
    ' Sync produktu
    Public Property SyncBarCode As Boolean
    Public Property ClearBarCode As Boolean
    Public Property RemoveSpaces As Boolean
    Public Property chkSkupiny_UniDily As Boolean
    Public Property chkSkupiny_UniDily_Doplnit As Boolean
    Public Property chkSkupiny_UniDily_Nahradit As Boolean
    ' Sync dodavatelu
    Public Property chkSynchronizovatDodavatele As Boolean
    Public Property chkDodavatele_Prevodnik As Boolean
    Public Property chkDodavatele_Cenik As Boolean
    Public Property chkDodavatele_CenikNulovat As Boolean
    Public Property SupplierPriceListDelete As Boolean
    Public Property chkDodavatele_Dostupnost As Boolean
    ' Globalni nastaveni
    Public Property chkTabLock As Boolean
    Public Property chkReindex As Boolean
    Public Property nmBatchSize As Integer = 1000
    ' Primarni dodavatel
    Public Property PrimarySupplierSync As Boolean
    Public Property PrimarySupplierID As Integer
    Public Property PrimarySupplierPercentAdd As Double
    Public Property PrimarySupplierSyncPrice As Boolean
    Public Property PrimarySupplierUpdateMinicross As Boolean
    Public Property PrimarySupplierClearPrice As Boolean
    Public Property PrimarySupplierFilterBrandsEnabled As Boolean
    Public Property PrimarySupplierImportRealPrices As Boolean
    Public Property PrimarySupplierImportOnStock As Boolean
    Public Property PrimarySupplierSyncType As Integer
    Public Property PrimarySupplierSyncStockStates As Boolean
    Public Property PrimarySupplier_UseSPD_1_0 As Boolean
    Public Property SyncReplacing As Boolean
    Public Property SyncImages As Boolean
    Public Property SyncTecDocOther As Boolean
    Public Property SyncTecDocOtherTecDoc As Boolean
    Public Property SyncTecDocOtherLaximo As Boolean
    ' ALLST
    Public Property ALLSTSync As Boolean
    Public Property ALLSTRewriteExisting As Boolean
    Public Property ALLSTSyncEndPrice As Boolean
    Public Property ALLSTUpdateDiscount As Boolean
    Public Property ALLSTBrandID As String = ""
    Public Property ALLSTBrandGroup As String = ""
    Public Property ALLSTSyncTecDocOthers As Boolean
    Public Property ALLSTSyncReplacing As Boolean
    Public Property ALLSTSyncStockStates As Boolean
    Public Property ALLSTSyncStockStatesOther As Boolean
    Public Property ALLSTSyncStockStatesDelete As Boolean
    Public Property ALLSTIDSupplier As Integer
    Public Property ALLFilterBrandsEnabled As Boolean

    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor; it uses this one to build the
    ''' temporary instance in New(ID).
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Nacte ulozeny profil ID; kdyz neni, zustanou vychozi hodnoty.
    ''' </summary>
    Public Sub New(ByVal ID As Integer)
        ' ID is set before the lookup, so a missing row still leaves the ID in place; a later
        ' Save(False) then inserts a row under this same ID.
        Me.ID = ID
        Dim cm As New SqlCommand("SELECT Name, Description, Configuration FROM GLOBAL_CentralSyncConfiguration WHERE ID=@ID", NETCore.Database.Connection)
        Dim rd As SqlDataReader = Nothing
        ' The reader and command go to NETCore.Database.Close in Finally, even when the read or
        ' the deserialization throws.
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            If rd.Read Then
                ' Concatenating with "" turns a NULL column into an empty string.
                Name = rd("Name") & ""
                Description = rd("Description") & ""
                ' When Configuration is NULL or empty, only Name and Description are loaded and
                ' every setting keeps its default.
                If (rd("Configuration") & "").Length > 0 Then
                    ' Malformed XML makes Deserialize throw; the exception leaves the constructor
                    ' after Finally runs.
                    Dim saved As IxlezaSyncManagerConfiguration = CType(New XmlSerializer(GetType(IxlezaSyncManagerConfiguration)).Deserialize(New StringReader(rd("Configuration") & "")), IxlezaSyncManagerConfiguration)
                    ' A constructor cannot replace Me, so stored values are copied property by
                    ' property. Read-only and XmlIgnore properties are skipped. Without that
                    ' filter, Me.ID would take the temporary instance's default of -1 and Name
                    ' would become "".
                    For Each p As Reflection.PropertyInfo In GetType(IxlezaSyncManagerConfiguration).GetProperties
                        If p.CanWrite AndAlso p.GetCustomAttributes(GetType(XmlIgnoreAttribute), False).Length = 0 Then p.SetValue(Me, p.GetValue(saved, Nothing), Nothing)
                    Next
                End If
            End If
        Finally
            NETCore.Database.Close(rd, cm)
        End Try
    End Sub

    ''' <summary>
    ''' Ulozi profil. AsNew (nebo profil, ktery v tabulce jeste neni) zalozi novy radek s dalsim ID.
    ''' </summary>
    Public Sub Save(ByVal AsNew As Boolean)
        ' Serialization happens first; XmlIgnore members are left out of the XML and are sent as
        ' separate parameters.
        Dim sw As New StringWriter
        Call New XmlSerializer(GetType(IxlezaSyncManagerConfiguration)).Serialize(sw, Me)
        Dim cm As New SqlCommand("", NETCore.Database.Connection)
        Try
            ' One @ID parameter serves the count query and then the INSERT or UPDATE. For a new ID
            ' its value is changed in place.
            cm.Parameters.AddWithValue("@ID", ID)
            cm.CommandText = "SELECT count(*) FROM GLOBAL_CentralSyncConfiguration WHERE ID=@ID"
            ' AsNew always inserts under a fresh ID. Otherwise a missing row is inserted under the
            ' current ID (for example -1 for the base configuration), and an existing row is
            ' updated.
            If AsNew OrElse CInt(cm.ExecuteScalar) = 0 Then
                If AsNew Then
                    ' The next ID is max+1, and an empty table gives -1+1=0.
                    cm.CommandText = "SELECT isnull(max(ID),-1)+1 FROM GLOBAL_CentralSyncConfiguration"
                    ' Math.Max keeps a new profile off the reserved -1: if the table holds only ID
                    ' -1, max+1 is 0; with a maximum of 5 the new ID is 6.
                    ID = Math.Max(0, CInt(cm.ExecuteScalar))
                    cm.Parameters("@ID").Value = ID
                End If
                ' Every insert stores IsDefault as 0, and the UPDATE branch leaves IsDefault as it
                ' is.
                cm.CommandText = "INSERT INTO GLOBAL_CentralSyncConfiguration (ID, Name, Description, IsDefault, Configuration) VALUES (@ID, @Name, @Description, 0, @Configuration)"
            Else
                cm.CommandText = "UPDATE GLOBAL_CentralSyncConfiguration SET Name=@Name, Description=@Description, Configuration=@Configuration WHERE ID=@ID"
            End If
            cm.Parameters.AddWithValue("@Name", Name)
            cm.Parameters.AddWithValue("@Description", Description)
            cm.Parameters.AddWithValue("@Configuration", sw.ToString)
            cm.ExecuteNonQuery()
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Sub

End Class
