Namespace NETCore.Warehouse
''' <summary>
''' Sklady (PROVOZOVNY_CIS_Sklady): Core.Shared.NETCore.Sklad.Sklady (038) a nazev skladu.
''' </summary>
Public Class Sklady
    Inherits Core.[Shared].NETCore.Sklad.Sklady

    ''' <summary>
    ''' Nazev skladu; s SCislem pred nim jeho cislo (Number). Neexistujici sklad da "".
    ''' </summary>
    Public Shared ReadOnly Property Name(ByVal ID As Integer, ByVal SCislem As Boolean) As String
        Get
            Return Strediska.Stredisko.NazevZaznamu("SELECT Number, Name FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", "Name", ID, SCislem)
        End Get
    End Property
    ''' <summary>Stredisko skladu (PROVOZOVNY_CIS_Sklady.ID_Stredisko); -1, kdyz neni.</summary>
    Public Shared Function IDStredisko(ByVal IDSklad As Integer) As Integer
        Dim v As Integer = CInt(Val(Database.Scalar("SELECT ID_Stredisko FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", "@ID", IDSklad) & ""))
        Return If(v > 0, v, -1)
    End Function


    ''' <summary>
    ''' Zobrazeni stavu skladu v katalogu (e-shop, TecDoc): hlavnim skladem je sklad aktualni relace.
    ''' </summary>
    Public Shared ReadOnly Property EshopStockConfiguration As InterfaceDefinition.StockViewSetting
        Get
            Dim S As New InterfaceDefinition.StockViewSetting(True)
            S.HlavniSkladID = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
            Return S
        End Get
    End Property
    ''' <summary>True, kdyz je sklad hlavni (IsMainStock=1).</summary>
    Public Shared Function JeHlavni(ByVal ID As Integer) As Boolean
        Return CInt(Database.Scalar("SELECT count(*) FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID AND isnull(IsMainStock,0)=1", "@ID", ID)) > 0
    End Function

    ''' <summary>Hlavni sklad podskladu (jeho ID_Parent); hlavni sklad vrati sam sebe.</summary>
    Public Shared Function IDHlavniSkladPodskladu(ByVal ID As Integer) As Integer
        Dim Parent As Integer = CInt(Val(Database.Scalar("SELECT ID_Parent FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", "@ID", ID) & ""))
        Return If(Parent > 0, Parent, ID)
    End Function

    ''' <summary>Cislo skladu, jak ho jmenuje hlavni okno 020 (Number).</summary>
    Public Shared ReadOnly Property CisloSkladu(ByVal ID As Integer) As String
        Get
            Return Number(ID)
        End Get
    End Property
End Class
End Namespace
