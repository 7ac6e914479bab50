' Reads and writes one user's catalogue preferences as text rows in GLOBAL_Setting_User, keyed by
' setting ID and user. Every property goes through the private Read and Write. Both of these first
' call VerifySetID with the same default that the property passes. Brand filters use one setting
' ID per construction group, computed by adding the group to a base ID.
Namespace Settings.User
''' <summary>
''' Osobni nastaveni katalogu TecDoc (GLOBAL_Setting_User): filtr vazby polozek na vozidlo
''' (0 vse, 1 s vazbou, 2 s vazbou skladem), vybrane znacky podle konstrukcni skupiny
''' (SET_ID 31000000 + skupina; prazdne = bez omezeni) a naseptavani vozidel.
''' </summary>
Public Class TecDoc
    Friend Const SETID_FilterConnection As Integer = 30000101
    Friend Const SETID_AutoPredictCars As Integer = 30000102
    ''' <summary>
    ''' Offset for brand filters: construction group 25 is stored under setting ID 31000025.
    ''' </summary>
    Friend Const SETID_FilterBrandsBase As Integer = 31000000

    Public Shared Property FilterConnectionSetting(ByVal IDUzivatel As Integer) As Integer
        Get
            ' Val reads the leading number of the text, so empty or non-numeric text gives 0. CInt
            ' then rounds it, so "2.6" becomes 3.
            Return CInt(Val(Read(SETID_FilterConnection, IDUzivatel, "0")))
        End Get
        Set(value As Integer)
            Write(SETID_FilterConnection, IDUzivatel, "0", CStr(value))
        End Set
    End Property

    Public Shared Property FilterBrandsSetting(ByVal IDUzivatel As Integer, ByVal IDConstGroup As Integer) As String
        Get
            Return Read(SETID_FilterBrandsBase + IDConstGroup, IDUzivatel, "")
        End Get
        Set(value As String)
            Write(SETID_FilterBrandsBase + IDConstGroup, IDUzivatel, "", value)
        End Set
    End Property

    Public Shared Property AutoPredictCars(ByVal IDUzivatel As Integer) As Boolean
        Get
            ' True only when the stored number is exactly 1. "0", "" and "2" all read as false,
            ' even though the default passed is "1".
            Return Val(Read(SETID_AutoPredictCars, IDUzivatel, "1")) = 1
        End Get
        Set(value As Boolean)
            Write(SETID_AutoPredictCars, IDUzivatel, "1", If(value, "1", "0"))
        End Set
    End Property

    ''' <summary>
    ''' Write only issues an UPDATE for the existing SET_ID and user pair. It inserts no row itself.
    ''' </summary>
    Private Shared Sub Write(ByVal SetID As Integer, ByVal IDUzivatel As Integer, ByVal DefaultValue As String, ByVal Value As String)
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, DefaultValue)
        Dim cm As New SqlCommand("UPDATE GLOBAL_Setting_User SET SET_VALUE=@Value WHERE SET_ID=@ID AND SET_IDUser=@User", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@Value", Value)
        cm.Parameters.AddWithValue("@ID", SetID)
        cm.Parameters.AddWithValue("@User", IDUzivatel)
        cm.ExecuteNonQuery()
        NETCore.Database.Close(cm)
    End Sub

    Private Shared Function Read(ByVal SetID As Integer, ByVal IDUzivatel As Integer, ByVal DefaultValue As String) As String
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, DefaultValue)
        ' Appending "" before Trim turns a null result into an empty string and drops surrounding
        ' spaces before callers parse the value.
        Return Trim(NETCore.Database.Scalar("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", "@ID", SetID, "@User", IDUzivatel) & "")
    End Function
End Class
End Namespace
