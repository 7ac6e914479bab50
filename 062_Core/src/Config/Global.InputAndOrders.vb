Imports System.Data.SqlClient

Namespace Config
''' <summary>
''' Globalni konfigurace objednavek a prijatych dokladu (Z_SYSTEM_GLOBAL_SETTING), jak ji cte cast
''' Objednavky (053).
''' </summary>
Partial Public Class [Global]
    Partial Public Class Documents
        Public Class Input
            Private Shared iO As New InputOptions

            Public Shared ReadOnly Property O As InputOptions
                Get
                    Return iO
                End Get
            End Property
        End Class
    End Class

    Public Class InputOptions
        ''' <summary>Prijate doklady ze objednavek dostanou i navazane polozky (SET_ID 100053002, 0/1).</summary>
        Public ReadOnly Property CreateChainedItems As Boolean
            Get
                Return Hodnota(100053002, "0") = "1"
            End Get
        End Property

        ''' <summary>Prijaty doklad musi mit variabilni symbol (SET_ID 100009001, 0/1).</summary>
        Public ReadOnly Property VariableSymbolRequire As Boolean
            Get
                Return Hodnota(100009001, "0") = "1"
            End Get
        End Property

        ''' <summary>Delka variabilniho symbolu prijateho dokladu je omezena (SET_ID 100009002, 0/1) na VariableSymbolLenghtLimit znaku.</summary>
        Public ReadOnly Property VariableSymbolLimited As Boolean
            Get
                Return Hodnota(100009002, "0") = "1"
            End Get
        End Property

        ''' <summary>Nejvetsi delka variabilniho symbolu (SET_ID 100009003, vychozi 10).</summary>
        Public ReadOnly Property VariableSymbolLenghtLimit As Integer
            Get
                Return CInt(Val(Hodnota(100009003, "10")))
            End Get
        End Property

        ''' <summary>Import polozek hleda kody dodavatele jen presne (SET_ID 100009004, 0/1).</summary>
        Public ReadOnly Property CompareCodesExact As Boolean
            Get
                Return Hodnota(100009004, "0") = "1"
            End Get
        End Property
    End Class

    Public Class Orders
        ''' <summary>Jak se uzaviraji objednavky u dodavatelu.</summary>
        Public Enum OrderClosingTypes
            [Default] = 0
            ByItems = 1
            ''' <summary>Objednano je cele mnozstvi odeslanych a nevyrizenych objednavek (manazer objednavek na sklad).</summary>
            Packaging = [Default]
            ''' <summary>Objednano je jen to, co na odeslanych objednavkach zbyva dodat (objednano - dodano - zruseno).</summary>
            Unpack = ByItems
        End Enum

        Public Class OrderSupplier
            Private Shared iO As New OrderSupplierOptions

            Public Shared ReadOnly Property O As OrderSupplierOptions
                Get
                    Return iO
                End Get
            End Property
        End Class
    End Class

    Public Class OrderSupplierOptions
        ''' <summary>Uzavirani objednavek u dodavatelu (SET_ID 100053001): 0 cele objednavky, 1 po polozkach.</summary>
        Public ReadOnly Property OrderClosing As Orders.OrderClosingTypes
            Get
                Return CType(CInt(Val(Hodnota(100053001, "0"))), Orders.OrderClosingTypes)
            End Get
        End Property
    End Class

    ''' <summary>Hodnota nastaveni SET_ID; chybejici radek se zalozi s hodnotou Vychozi.</summary>
    Private Shared Function Hodnota(ByVal SetID As Integer, ByVal Vychozi As String) As String
        Core.[Shared].Service.VerifySetID(SetID, Vychozi)
        Return Trim(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", SetID) & "")
    End Function
End Class
End Namespace
