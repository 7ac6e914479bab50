Imports System.Globalization
Imports System.Threading

''' <summary>
''' Preklady pro Core.
''' </summary>
Public Class Translator

    ''' <summary>
    ''' Prepne texty ovladacich prvku (dialogy, vestavene popisky) na jazyk aplikace: nastavi
    ''' jazyk uzivatelskeho rozhrani vlakna (CurrentUICulture) podle jazyka TSaver.
    ''' </summary>
    Public Shared Sub LocalizeIGComponents(ByVal LangID As Ixleza.Controls.TSaver.Languages)
        If LangID = Ixleza.Controls.TSaver.Languages._NA Then Exit Sub
        Try
            Dim Culture As CultureInfo = CultureInfo.GetCultureInfo(LangID.ToString)
            Thread.CurrentThread.CurrentUICulture = Culture
            CultureInfo.DefaultThreadCurrentUICulture = Culture
        Catch ex As CultureNotFoundException
            ' Jazyk bez kultury nechava texty v puvodnim jazyce.
        End Try
    End Sub

    ''' <summary>
    ''' Vyraz T-SQL s nazvem posledni akce ukolu (NETCore.Project.Enums.TasktStates) podle hodnoty
    ''' vyrazu Column, pojmenovany Alias.
    ''' </summary>
    Public Shared Function TSQLProjectItemStates(ByVal Column As String, ByVal [Alias] As String) As String
        Return "CASE " & Column & " WHEN 1 THEN N'Nový' WHEN 2 THEN N'Požadavek' WHEN 3 THEN N'Platba potvrzena' " &
               "WHEN 4 THEN N'Přislíbena podpora' WHEN 5 THEN N'Čeká na podporu' WHEN 6 THEN N'Schváleno' WHEN 7 THEN N'Změněno' ELSE N'' END as " & [Alias]
    End Function

    ''' <summary>
    ''' Vyraz T-SQL s nazvem stavu vyrobniho prikazu (NETCore.Vyroba.Enums.ProduceStates) podle
    ''' hodnoty sloupce Column, pojmenovany Alias.
    ''' </summary>
    Public Shared Function TSQLProduceStates(ByVal Column As String, ByVal [Alias] As String) As String
        Return "CASE isnull(" & Column & "," & CInt(NETCore.Vyroba.Enums.ProduceStates.Zahajeno) & ") WHEN " & CInt(NETCore.Vyroba.Enums.ProduceStates.Zahajeno) & " THEN N'Zahájeno' " &
               "WHEN " & CInt(NETCore.Vyroba.Enums.ProduceStates.Vyrobeno) & " THEN N'Vyrobeno' ELSE N'' END as " & [Alias]
    End Function

    ''' <summary>Nazev stavu vyrobniho prikazu (DOKLADY_Vyroba.Valid), jak ho uvadi TSQLProduceStates.</summary>
    Public Shared Function TENUMProduceStates(ByVal State As Integer) As String
        Select Case State
            Case NETCore.Vyroba.Enums.ProduceStates.Zahajeno : Return "Zahájeno"
            Case NETCore.Vyroba.Enums.ProduceStates.Vyrobeno : Return "Vyrobeno"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Vyraz T-SQL s nazvem stavu zapisu dokladu ve fiskalnim modulu (kontrola FM: 0 a 1 zapsano,
    ''' 2 zapsano jiny den, 3 vystaveno jiny den, 4 nezapsano), pojmenovany Alias.
    ''' </summary>
    Public Shared Function TSQLFMRecordControlStates(ByVal Column As String, ByVal [Alias] As String) As String
        Return "CASE " & Column & " WHEN 0 THEN N'Zapsáno' WHEN 1 THEN N'Zapsáno' WHEN 2 THEN N'Zapsáno jiný den' " &
               "WHEN 3 THEN N'Vystaveno jiný den' WHEN 4 THEN N'Nezapsáno' ELSE N'' END as " & [Alias]
    End Function

    ''' <summary>
    ''' Vyraz T-SQL s textem Ano/Ne podle bitoveho sloupce Column tabulky Table (jmeno typu),
    ''' pojmenovany jako sloupec.
    ''' </summary>
    Public Shared Function TSQLYesNo(ByVal Table As Type, ByVal Column As String) As String
        Return "CASE WHEN " & Table.Name & "." & Column & " = 1 THEN N'Ano' ELSE N'Ne' END as " & Column
    End Function

    ''' <summary>Vyraz T-SQL s prekladem textoveho sloupce do jazyka aplikace; texty se drzi v jednom jazyce, takze je to sloupec sam.</summary>
    Public Shared Function TSQLDynamic(ByVal Column As String) As String
        Return Column
    End Function

    ''' <summary>
    ''' Text c. ID z tabulky prekladu (GLOBAL_LocalizedStrings) v jazyce aplikace; bez radku
    ''' ceske zneni, bez obou prazdny text.
    ''' </summary>
    Public Shared Function LocalizedString(ByVal ID As Integer) As String
        Return Trim(NETCore.Database.Scalar("SELECT TOP 1 Text FROM GLOBAL_LocalizedStrings WHERE ID=@ID ORDER BY CASE WHEN Lang=@Lang THEN 0 ELSE 1 END", "@ID", ID, "@Lang", Ixleza.Controls.TSaver.ActiveLanguage.ToString) & "")
    End Function

    ''' <summary>
    ''' Text oznaceny &lt;ZS&gt;...&lt;CS&gt; prelozeny slovnikem TSaver (bez znacek).
    ''' </summary>
    Public Shared Function LocalizedString(ByVal Text As String) As String
        Return Ixleza.Controls.TSaver.TranslateObject(Text.Replace("<ZS>", "").Replace("<CS>", ""))
    End Function

    ''' <summary>SQL vyraz: Ano/Ne podle hodnoty Vyraz (1 = Ano), pojmenovany Alias.</summary>
    Public Shared Function TSQLYesNo(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return "CASE WHEN " & Vyraz & "=1 THEN N'" & Ixleza.Controls.TSaver.TranslateObject("Ano") & "' ELSE N'" & Ixleza.Controls.TSaver.TranslateObject("Ne") & "' END AS [" & [Alias] & "]"
    End Function

    ''' <summary>SQL vyraz: nazev formy uhrady (1 hotove, 2 prevodem) hodnoty Vyraz, pojmenovany Alias.</summary>
    Public Shared Function TSQLPayments(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return "CASE " & Vyraz & " WHEN 1 THEN N'" & Ixleza.Controls.TSaver.TranslateObject("Hotově") & "' WHEN 2 THEN N'" & Ixleza.Controls.TSaver.TranslateObject("Převodem") & "' ELSE N'' END AS [" & [Alias] & "]"
    End Function

    Public Shared Function TSQLPaymentType(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return TSQLPayments(Vyraz, [Alias])
    End Function

    ''' <summary>SQL vyraz: nazev obdobi fakturace (Periody.UI: 1 den az 6 rok) hodnoty Vyraz, jinak Jinak, pojmenovany Alias.</summary>
    Public Shared Function TSQLPeriodInvoicingName(ByVal Vyraz As String, ByVal [Alias] As String, ByVal Jinak As String) As String
        Dim nazvy() As String = {"Den", "Týden", "Měsíc", "Čtvrtletí", "Pololetí", "Rok"}
        Dim q As String = "CASE " & Vyraz
        For i As Integer = 0 To nazvy.Length - 1
            q &= " WHEN " & (i + 1) & " THEN N'" & Ixleza.Controls.TSaver.TranslateObject(nazvy(i)) & "'"
        Next
        Return q & " ELSE CONVERT(nvarchar(50), " & Jinak & ") END AS [" & [Alias] & "]"
    End Function

    ''' <summary>SQL vyraz: stav potvrzeni vydejky zakaznikem (DOKLADY_Prijemky.IDCustomerConfirmation),
    ''' pojmenovany Alias. Nazvy stavu nejsou nikde ve stromu, proto jde o cislo stavu (0 nepotvrzeno).</summary>
    Public Shared Function TSQLDeliveryNoteCustomerConfirmStates(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return "isnull(" & Vyraz & ",0) AS [" & [Alias] & "]"
    End Function

    ''' <summary>
    ''' Vyraz T-SQL s nazvem typu naplanovane ulohy (GLOBAL_Tasks.IDTaskType: enums_TypyUkolu a
    ''' TaskSchedullerManager.TypSupplierPriceStatistics) podle hodnoty sloupce Column, pojmenovany Alias.
    ''' </summary>
    Public Shared Function TSQLSchedulerTaskType(ByVal Column As String, ByVal [Alias] As String) As String
        Return "CASE " & Column & " WHEN " & CInt(enums_TypyUkolu.tt_EDI) & " THEN N'EDI' WHEN " & CInt(enums_TypyUkolu.tt_Licence) & " THEN N'Fakturace licencí' " &
               "WHEN " & NETCore.TaskScheduller.TaskSchedullerManager.TypSupplierPriceStatistics & " THEN N'Statistika nákupních cen' ELSE N'' END as " & [Alias]
    End Function

    ''' <summary>SQL vyraz: nazev druhu objednavky (InterfaceDefinition.Enums.DruhObjednavky) hodnoty Vyraz, pojmenovany Alias.</summary>
    Public Shared Function TSQLOrderMode(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return TSQLCase("isnull(" & Vyraz & ",0)", [Alias], {0, "Běžná", 1, "Skladová", 2, "Intradenní", 3, "Předzásilková", 4, "Příslib", 5, "Osobní", 6, "Skladová výrobce", 7, "Intradenní podřízená", 8, "Rezervace", 500, "Výroba"})
    End Function

    ''' <summary>SQL vyraz: stav polozky objednavky (Objednavky.Odberatele.DocItemState) hodnoty Vyraz, pojmenovany Alias.</summary>
    Public Shared Function TSQLOrderState(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return TSQLCase(Vyraz, [Alias], {0, "Čeká", 1, "Částečně vydáno", 2, "Vyřízeno"})
    End Function

    ''' <summary>SQL vyraz: expedice polozky objednavky (Objednavky.Odberatele.DocItemExpType) hodnoty Vyraz, pojmenovany Alias.</summary>
    Public Shared Function TSQLOrderExpType(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return TSQLCase(Vyraz, [Alias], {0, "Bez zboží", 1, "Čeká na zboží", 2, "K expedici"})
    End Function

    Private Shared Function TSQLCase(ByVal Vyraz As String, ByVal [Alias] As String, ByVal CisloNazev() As Object) As String
        Dim q As String = "CASE " & Vyraz
        For i As Integer = 0 To CisloNazev.Length - 1 Step 2
            q &= " WHEN " & CisloNazev(i) & " THEN N'" & Ixleza.Controls.TSaver.TranslateObject(CisloNazev(i + 1)) & "'"
        Next
        Return q & " ELSE N'' END AS [" & [Alias] & "]"
    End Function

    ''' <summary>SQL vyraz: nazev typu konecneho dokladu objednavky (OBJEDNAVKY.FinalDocumentType) hodnoty Vyraz; s prazdnym Alias bez pojmenovani.</summary>
    Public Shared Function TSQLOrderFinalDocumentType(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Dim q As String = TSQLCase(Vyraz, "", {0, "Dle nastavení", 1, "Dodací list", 2, "Faktura", 3, "Paragon"})
        q = q.Substring(0, q.LastIndexOf(" AS ["))
        If [Alias] = "" Then Return "(" & q & ")"
        Return q & " AS [" & [Alias] & "]"
    End Function

    ''' <summary>SQL vyraz: nazev druhu pohybu dynamicke pozice (NETCore.Warehouse.Enums.DynamicLocationMovementType) hodnoty Vyraz.</summary>
    Public Shared Function TSQLDynamicLocationMovementTypes(ByVal Vyraz As String, ByVal [Alias] As String) As String
        Return TSQLCase(Vyraz, [Alias], {CInt(NETCore.Warehouse.Enums.DynamicLocationMovementType.Change), "Změna"})
    End Function

End Class
