Imports System.Data.SqlClient
Namespace NETCore.Partneri
''' <summary>
''' Partner, jak ho cte realizace objednavek (053 FrmVydejObjednavekInfo, ctlCommitReleaseBy*).
''' </summary>
Partial Public Class Partner

    ''' <summary>Zpusob fakturace zakaznika (SYSTEM_Kontakty.ID_TypFakturace): 0 doklad, 1 dodaci list.</summary>
    Public Enum TypyFakturace
        Matersky_doklad = 0
        Dodaci_list = 1
        DodaciList = Dodaci_list
        Doklad = Matersky_doklad
    End Enum

    Public Class TypFakturaceInfo
        Public Property Typ As TypyFakturace
    End Class

    Public Shared Function TypFakturace(ByVal ID As Integer) As TypFakturaceInfo
        Return New TypFakturaceInfo With {.Typ = CType(CInt(Val(Hodnota(ID, "ID_TypFakturace") & "")), TypyFakturace)}
    End Function

    ''' <summary>Pocet dokladu typu Typ a druhu Druh partnera IDPartner pro prijemce IDPrijemce s datem od Od do Do.</summary>
    Public Shared Function PocetDokladu(ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal Typ As Integer, ByVal Druh As Integer, ByVal Od As Date, ByVal [Do] As Date) As Integer
        Return CInt(Database.Scalar("SELECT count(*) FROM DOKLADY WHERE ID_Kontakt=@ID AND isnull(ID_Prijemce,ID_Kontakt)=@Prijemce AND ID_TypDokladu=@Typ AND ID_DruhDokladu=@Druh AND Datum BETWEEN @Od AND @Do", "@ID", IDPartner, "@Prijemce", IDPrijemce, "@Typ", Typ, "@Druh", Druh, "@Od", Od, "@Do", [Do]))
    End Function

    ''' <summary>Nevydane mnozstvi uvolneni zakaznika zustava jako nedodavka (SYSTEM_Kontakty.StoreBackOrder = 1).</summary>
    Public Shared Function StoreBackOrder(ByVal ID As Integer) As Boolean
        Return Val(Hodnota(ID, "StoreBackOrder") & "") = 1
    End Function
End Class
End Namespace
