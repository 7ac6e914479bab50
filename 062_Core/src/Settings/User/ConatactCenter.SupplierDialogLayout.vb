' Loads and saves the logged-in user's product list column layout, one GLOBAL_Setting_User row per
' property. The Sloupce array maps each property name to SET_ID 30000230 plus its index. The
' constructor and SaveConfiguration walk that array through CallByName, so a property's position
' in it fixes its row. ReplacingAvailableOnly is not in the array and goes through
' NahradyJenSkladem and SET_NahradyJenSkladem instead.
Imports System.Data.SqlClient

Namespace Settings.User
Partial Public Class ConatactCenter

    ''' <summary>
    ''' Sloupce seznamu produktu kontaktniho centra (016 frmListProducts, frmListProductsConfig) pro
    ''' prihlaseneho uzivatele, kazdy v GLOBAL_Setting_User (SET_ID 30000230 a dale). Nenastavene
    ''' sloupce se ukazuji, nahrady do jedne urovne; jen skladem je NahradyJenSkladem.
    ''' </summary>
    Public Class SupplierDialogLayoutConfiguration
        Public Property BaseQty As Boolean
        Public Property BaseQtyReserved As Boolean
        Public Property BaseQtyAvailable As Boolean
        Public Property BaseQtyAvailableBranch As Boolean
        Public Property BaseQtyAvailableSupplier As Boolean
        Public Property BaseQtyAvailableSupplierConnected As Boolean
        Public Property BaseSupplierOrderTiem As Boolean
        Public Property BuyPriceView As Boolean
        Public Property BuyPrice As Boolean
        Public Property BuyPriceProfitEndPrice As Boolean
        Public Property BuyPriceProfitEndPricePercent As Boolean
        Public Property BuyPriceProfitCustomerPrice As Boolean
        Public Property BuyPriceProfitCustomerPricePercent As Boolean
        Public Property SellPriceView As Boolean
        Public Property SellPriceVATValue As Boolean
        Public Property SellPriceCharges As Boolean
        Public Property SellPriceEndPrice As Boolean
        Public Property SellPriceEndPriceIncVAT As Boolean
        Public Property SellPriceDiscountPercent As Boolean
        Public Property SellPriceCustomerPrice As Boolean
        Public Property SellPriceCustomerPriceIncVAT As Boolean
        Public Property ReplacingBuyPrice As Boolean
        Public Property ReplacingEndPrice As Boolean
        Public Property ReplacingEndPriceIncVAT As Boolean
        Public Property ReplacingEndPriceProfitPercent As Boolean
        Public Property ReplacingCustomerPrice As Boolean
        Public Property ReplacingCustomerPriceIncVAT As Boolean
        Public Property ReplacingCustomerPriceProfitPercent As Boolean
        Public Property ReplacingQtyAvailableSupplier As Boolean
        Public Property ReplacingAvailableOnly As Boolean
        ''' <summary>
        ''' The only numeric column. As the last array entry (index 29) it lives in row 30000230 +
        ''' 29 = 30000259, the same row ReplacementLevels reads.
        ''' </summary>
        Public Property ReplacingLevels As Integer

        ' Poradi urcuje SET_ID: prvni 30000230, dalsi o jedno vyse.
        Private Shared ReadOnly Sloupce() As String = {"BaseQty", "BaseQtyReserved", "BaseQtyAvailable", "BaseQtyAvailableBranch",
            "BaseQtyAvailableSupplier", "BaseQtyAvailableSupplierConnected", "BaseSupplierOrderTiem", "BuyPriceView", "BuyPrice",
            "BuyPriceProfitEndPrice", "BuyPriceProfitEndPricePercent", "BuyPriceProfitCustomerPrice", "BuyPriceProfitCustomerPricePercent",
            "SellPriceView", "SellPriceVATValue", "SellPriceCharges", "SellPriceEndPrice", "SellPriceEndPriceIncVAT", "SellPriceDiscountPercent",
            "SellPriceCustomerPrice", "SellPriceCustomerPriceIncVAT", "ReplacingBuyPrice", "ReplacingEndPrice", "ReplacingEndPriceIncVAT",
            "ReplacingEndPriceProfitPercent", "ReplacingCustomerPrice", "ReplacingCustomerPriceIncVAT", "ReplacingCustomerPriceProfitPercent",
            "ReplacingQtyAvailableSupplier", "ReplacingLevels"}
        ''' <summary>
        ''' Base SET_ID, shared with ReplacementLevels in the product list settings.
        ''' </summary>
        Friend Const SET_Prvni As Integer = 30000230

        Public Sub New()
            Dim IDUser As Integer = CurrentConnection.mdCurrent.User.ID
            For i As Integer = 0 To Sloupce.Length - 1
                ' Val turns empty or non-numeric text into 0. For Boolean columns only a stored 1
                ' becomes True.
                Dim v As Integer = CInt(Val(Cist(SET_Prvni + i, IDUser)))
                ' ReplacingLevels takes the number itself instead of a Boolean, so it is set
                ' directly.
                If Sloupce(i) = "ReplacingLevels" Then
                    ReplacingLevels = v
                Else
                    ' CallByName sets the property named in the array. A name without a matching
                    ' property fails at run time, so array entries must match the property names
                    ' exactly.
                    CallByName(Me, Sloupce(i), CallType.Let, v = 1)
                End If
            Next
            ' Read from its own user setting because it has no entry in the array.
            ReplacingAvailableOnly = NahradyJenSkladem(IDUser)
        End Sub

        ''' <summary>Zapise vsechny sloupce prihlasenemu uzivateli.</summary>
        Public Sub SaveConfiguration()
            Dim IDUser As Integer = CurrentConnection.mdCurrent.User.ID
            For i As Integer = 0 To Sloupce.Length - 1
                Dim v As Object = CallByName(Me, Sloupce(i), CallType.Get)
                ' Booleans are written as "1" or "0" and the integer through CStr. For example,
                ' ReplacingLevels 2 writes "2".
                Zapsat(SET_Prvni + i, IDUser, If(TypeOf v Is Boolean, If(CBool(v), "1", "0"), CStr(v)))
            Next
            ' Written through UserInterface under its own SET_ID, outside the array.
            UserInterface.Zapsat(SET_NahradyJenSkladem, IDUser, ReplacingAvailableOnly)
        End Sub

        Private Shared Function Cist(ByVal SetID As Integer, ByVal IDUser As Integer) As String
            Core.[Shared].Service.VerifySetID(SetID, IDUser, "1")
            ' Appending "" returns an empty string for a missing row or a null value, which the
            ' constructor then reads as 0.
            Return NETCore.Database.Scalar("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", "@ID", SetID, "@User", IDUser) & ""
        End Function

        Private Shared Sub Zapsat(ByVal SetID As Integer, ByVal IDUser As Integer, ByVal Value As String)
            Core.[Shared].Service.VerifySetID(SetID, IDUser, "1")
            ' UPDATE changes only an existing row, so VerifySetID must run first for the same
            ' SET_ID and user.
            NETCore.Database.Execute("UPDATE GLOBAL_Setting_User SET SET_VALUE=@Value WHERE SET_ID=@ID AND SET_IDUser=@User", "@Value", Value, "@ID", SetID, "@User", IDUser)
        End Sub
    End Class

End Class
End Namespace
