Imports System.Data.SqlClient

Namespace NETCore.Doklady.Vydane
Partial Public Class Doklad

    Partial Public Class CreateOptions
        ''' <summary>Cislo dokladu zadane pri zalozeni (pohledavka mimo system, 052 PCLDoklady.Add); prazdne = dalsi cislo rady druhu dokladu.</summary>
        Public CisloDokladu As String = ""
        ''' <summary>Relace, na jejiz stredisko a sklad se doklad zaklada; Nothing = aktualni relace.</summary>
        Public CSI As CurrentConnection.CurrentSessionInfo = Nothing
    End Class

    ''' <summary>Paragon byl vytisten jako faktura (DOKLADY_CustomInfo.PrintedAsInvoice; 052 Tisk_Paragon).</summary>
    Public Shared Property PrintedAsInvoice(ByVal ID As Integer) As Boolean
        Get
            Return Val(CustomInfo(ID, "PrintedAsInvoice") & "") <> 0
        End Get
        Set(ByVal value As Boolean)
            ZapsatCustomInfo(ID, "PrintedAsInvoice", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Doklad, ktery storno doklad ID stornuje (DOKLADY.ID_OriginDocument); -1, neni-li ID storno doklad.</summary>
    Public Shared Function StornoDocument_IDOrigin(ByVal ID As Integer) As Integer
        Dim v As Integer = If(StornoDocument(ID), CInt(Val(Sloupec(ID, "ID_OriginDocument", -1) & "")), -1)
        Return If(v > 0, v, -1)
    End Function

    ''' <summary>Mena dokladu (DOKLADY.ID_Mena); -1 bez meny.</summary>
    Public Shared Function IDMena(ByVal ID As Integer) As Integer
        Return CInt(Val(Sloupec(ID, "ID_Mena", -1) & ""))
    End Function

End Class
End Namespace
