' Stores and reads a user's TecDoc search history. Number searches and vehicle searches both go
' through the private Add into the same table, told apart by SearchType. Vehicle entries also keep
' the four catalogue IDs and a display description. Read is the only query path: it returns the
' newest ListSize rows for a condition, and both the single-record lookup and the list filler are
' built on it.
Namespace NETCore.Catalogs.Tecdoc
''' <summary>
''' Historie hledani uzivatele v katalogu TecDoc (TECDOC_SearchHistory): hledana cisla (typ 2)
''' a vozidla (typ 1: typ vozidla, vyrobce, model a motor s jejich nazvy).
''' </summary>
Public Class SearchHistory
    ''' <summary>
    ''' These values are stored in the SearchType column and passed to LoadList_SearchHistory to
    ''' choose one kind of entry.
    ''' </summary>
    Public Const TypeCar As Integer = 1
    Public Const TypeNumber As Integer = 2
    ''' <summary>Pocet poslednich zaznamu, ktere seznam ukazuje.</summary>
    Public Const ListSize As Integer = 20

    Public Class SearchHistoryItem
        Public Property ID As Integer
        Public Property SearchType As Integer
        Public Property Number As String = ""
        Public Property CarTypeID As Integer
        Public Property CarManuID As Integer
        Public Property CarModelID As Integer
        Public Property CarEngineID As Integer
        Public Property Description As String = ""
        Public Property Datum As Date

        ''' <summary>Text polozky seznamu: cislo, nebo vyrobce, model a motor.</summary>
        Public ReadOnly Property Text As String
            Get
                ' Any type other than TypeCar shows the number.
                If SearchType = TypeCar Then Return Description
                Return Number
            End Get
        End Property
    End Class

    Public Shared Sub Add_TecDocNumber(ByVal IDUser As Integer, ByVal Number As String)
        ' Number searches store zero for every vehicle ID and an empty description.
        Add(IDUser, TypeNumber, Number, 0, 0, 0, 0, "")
    End Sub

    Public Shared Sub Add_CarrApplication(ByVal IDUser As Integer, ByVal CarTypeID As Integer, ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer, ByVal Number As String, ByVal ManuName As String, ByVal ModelName As String, ByVal EngineName As String)
        ' The three names are joined with single spaces and only the ends are trimmed, so an empty
        ' model name gives "VW  1.6" with a double space.
        Add(IDUser, TypeCar, Number, CarTypeID, ManuID, ModelID, EngineID, Trim(ManuName & " " & ModelName & " " & EngineName))
    End Sub

    Private Shared Sub Add(ByVal IDUser As Integer, ByVal SearchType As Integer, ByVal Number As String, ByVal CarTypeID As Integer, ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer, ByVal Description As String)
        NETCore.Database.Execute("INSERT INTO TECDOC_SearchHistory (ID_User, SearchType, Number, CarTypeID, CarManuID, CarModelID, CarEngineID, Description, Datum) VALUES (@User, @Type, @Number, @CarType, @Manu, @Model, @Engine, @Description, getdate())", "@User", IDUser, "@Type", SearchType, "@Number", Number & "", "@CarType", CarTypeID, "@Manu", ManuID, "@Model", ModelID, "@Engine", EngineID, "@Description", Description & "")
    End Sub

    ''' <summary>Zaznam historie podle ID; neexistujici da Nothing.</summary>
    Public Shared Function GetHistoryItem(ByVal ID As Integer) As SearchHistoryItem
        ' For an unknown ID, Read returns an empty list, so the result is Nothing.
        Dim L = Read("WHERE ID = @p", ID)
        Return If(L.Count > 0, L(0), Nothing)
    End Function

    ''' <summary>
    ''' Naplni seznam poslednimi hledanimi uzivatele daneho typu, nejnovejsi prvni; klic polozky je ID zaznamu.
    ''' </summary>
    Public Shared Sub LoadList_SearchHistory(ByVal List As Infragistics.Win.UltraWinListView.UltraListView, ByVal IDUser As Integer, ByVal SearchType As Integer)
        ' The type is written into the SQL as an integer literal, while the user ID goes through
        ' the @p parameter that Read binds.
        Dim L = Read("WHERE ID_User = @p AND SearchType = " & CInt(SearchType), IDUser)
        List.BeginUpdate()
        List.Items.Clear()
        For Each H In L
            ' The item key is the record ID as text and the Tag keeps the whole record, so a
            ' caller can rerun the search without another query.
            Dim Item = List.Items.Add(CStr(H.ID), H.Text)
            Item.Tag = H
        Next
        List.EndUpdate()
    End Sub

    Private Shared Function Read(ByVal Podminka As String, ByVal Hodnota As Integer) As List(Of SearchHistoryItem)
        Dim L As New List(Of SearchHistoryItem)
        Dim Cmd As New SqlCommand("SELECT TOP " & ListSize & " * FROM TECDOC_SearchHistory WITH (NOLOCK) " & Podminka & " ORDER BY ID DESC", NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@p", Hodnota)
        Dim R As SqlDataReader = Cmd.ExecuteReader
        Try
            While R.Read
                ' NULL text columns become empty strings, while the numeric and date columns are
                ' converted directly from the reader.
                L.Add(New SearchHistoryItem With {.ID = CInt(R("ID")), .SearchType = CInt(R("SearchType")), .Number = R("Number") & "", .CarTypeID = CInt(R("CarTypeID")),
                      .CarManuID = CInt(R("CarManuID")), .CarModelID = CInt(R("CarModelID")), .CarEngineID = CInt(R("CarEngineID")), .Description = R("Description") & "", .Datum = CDate(R("Datum"))})
            End While
        Finally
            ' The reader and the command are closed even when a conversion throws.
            R.Close()
            NETCore.Database.Close(Cmd)
        End Try
        Return L
    End Function
End Class
End Namespace
