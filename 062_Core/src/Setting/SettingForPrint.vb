Imports Core.[Shared].Setting.Structures

Namespace Setting
''' <summary>
''' Nastaveni tisku. DocumentSetting cte nastaveni tiskopisu z jeho radku v PRINT_Report.
''' </summary>
Public Class SettingForPrint

    ''' <summary>
    ''' Tiskarna, pocet kopii, kvalita a zdroj papiru tiskopisu IDReport. Bez radku vraci prazdne
    ''' nastaveni (Copies 0).
    ''' </summary>
    Public Shared Function DocumentSetting(ByVal IDReport As Integer) As PrintDocumentSetting
        Dim Result As New PrintDocumentSetting
        Dim cm As New SqlCommand("SELECT ID_Skupina, Nazev, Default_Printer, Copies, Quality, PaperSource, PrintSimpleInvoiceAsInvoice FROM PRINT_Report with (nolock) WHERE ID=@ID", Global.Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDReport)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        Try
            If rd.Read Then
                Result.ID_Skupina = CInt(Val(rd("ID_Skupina") & ""))
                Result.DocName = Trim(rd("Nazev") & "")
                Result.Printer = Trim(rd("Default_Printer") & "")
                Result.Copies = CInt(Val(rd("Copies") & ""))
                Result.Quality = Trim(rd("Quality") & "")
                Result.PaperSource = Trim(rd("PaperSource") & "")
                Result.PrintSimpleInvoiceAsInvoice = Val(rd("PrintSimpleInvoiceAsInvoice") & "") <> 0
            End If
        Finally
            Global.Core.NETCore.Database.Close(rd, cm)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Pokladni doklad vytisteny pres fiskalni modul se tiskne i standardne na tiskarnu (radek
    ''' Z_SYSTEM_GLOBAL_SETTING 100017001; chybejici radek = ne).
    ''' </summary>
    Public Shared ReadOnly Property FiskalPrintStandartniPokladniDoklad() As Boolean
        Get
            Return Globalni.Cislo(100017001) <> 0
        End Get
    End Property


    ''' <summary>Doklady se smi posilat e-mailem (SET_ID 100018001; chybejici radek = ne).</summary>
    Public Shared ReadOnly Property AllowSendDocumentsViaEmail As Boolean
        Get
            Return Globalni.Cislo(100018001) <> 0
        End Get
    End Property

    ''' <summary>Predmet e-mailu s tiskopisem skupiny Skupina (SET_ID 100018100 + skupina).</summary>
    Public Shared ReadOnly Property Subject(ByVal Skupina As Integer) As String
        Get
            Return Globalni.Text(100018100 + Skupina)
        End Get
    End Property

    ''' <summary>Text e-mailu s tiskopisem skupiny Skupina (SET_ID 100018200 + skupina).</summary>
    Public Shared ReadOnly Property EmailBody(ByVal Skupina As Integer) As String
        Get
            Return Globalni.Text(100018200 + Skupina)
        End Get
    End Property
    ''' <summary>Pred tiskem stitku polozek dokladu se nabidne vyber tiskopisu (SET_ID 100018010; chybejici radek = ne).</summary>
    Public Shared ReadOnly Property ShowReportSelectDialogForStockLabelPrint As Boolean
        Get
            Return Globalni.Cislo(100018010) <> 0
        End Get
    End Property

    ''' <summary>K e-mailu s dokladem se nepridavaji adresy pobocek odberatele (SET_ID 100018011; chybejici radek = ne).</summary>
    Public Shared ReadOnly Property NotAddEmailsOfBranchesForSendingDocuments As Boolean
        Get
            Return Globalni.Cislo(100018011) <> 0
        End Get
    End Property

    ''' <summary>Faktura se netiskne pro ucetni (SET_ID 100018012; chybejici radek = ne).</summary>
    Public Shared ReadOnly Property DisableAccountPrint_Faktura As Boolean
        Get
            Return Globalni.Cislo(100018012) <> 0
        End Get
    End Property

    ''' <summary>Paragon a dobropis se netisknou pro ucetni (SET_ID 100018120, 100018121; chybejici radek = ne).</summary>
    Public Shared ReadOnly Property DisableAccountPrint_Paragon As Boolean
        Get
            Return Globalni.Cislo(100018120) <> 0
        End Get
    End Property

    Public Shared ReadOnly Property DisableAccountPrint_Dobropis As Boolean
        Get
            Return Globalni.Cislo(100018121) <> 0
        End Get
    End Property

    ''' <summary>Paragon na fiskalni pokladne: s hlavickou zakaznika (SET_ID 100018122) a s dodacim listem (SET_ID 100018123); chybejici radek = ne.</summary>
    Public Shared ReadOnly Property FiskalFillCustomerHeader As Boolean
        Get
            Return Globalni.Cislo(100018122) <> 0
        End Get
    End Property

    Public Shared ReadOnly Property FiskalPrintDodaciList As Boolean
        Get
            Return Globalni.Cislo(100018123) <> 0
        End Get
    End Property

End Class
End Namespace
