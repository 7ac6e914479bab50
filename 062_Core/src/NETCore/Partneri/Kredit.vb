Imports System.Data.SqlClient
Namespace NETCore.Partneri
''' <summary>
''' Obchodni kredit partnera (SYSTEM_Kontakty.KreditPredSplatnosti / KreditPoSplatnosti, jak je
''' nastavuje frmKredit) proti jeho neuhrazenym vydanym dokladum (BI.CompanyDebtsInfo).
''' </summary>
Public Class Kredit
    ''' <summary>
    ''' Stav kreditu partnera; s VcetneDodacichListu jsou v DebstWOInvoice i nevyfakturovane vydane
    ''' doklady, jinak zustava 0.
    ''' </summary>
    Public Shared Function StavKreditu(ByVal IDPartner As Integer, ByVal VcetneDodacichListu As Boolean) As InterfaceDefinition.RALMETECInformation.PartnerCreditInfo
        Dim i As New InterfaceDefinition.RALMETECInformation.PartnerCreditInfo(True)
        Dim cm As New SqlCommand("SELECT KreditPredSplatnosti, KreditPoSplatnosti FROM SYSTEM_Kontakty WHERE ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDPartner)
            rd = cm.ExecuteReader
            If rd.Read Then
                i.CreditTotal = Database.cSysnum(rd("KreditPredSplatnosti") & "")
                i.CreditAfter = Database.cSysnum(rd("KreditPoSplatnosti") & "")
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Dim d As BI.CompanyDebtsInfo.DebtsInfo = BI.CompanyDebtsInfo.DebtsByPartnerSpecific(IDPartner)
        i.DebtsBefore = d.DebtsBefore
        i.DebtsAfter = d.DebtsAfter
        If VcetneDodacichListu Then i.DebstWOInvoice = d.DebtsWOInvoice
        Return i
    End Function
End Class
End Namespace
