' Sums the unpaid remainder of issued documents (ID_TypDokladu 2) into three buckets: invoices
' (ID_DruhDokladu 1) not yet due, invoices past due, and other document kinds without an invoice.
' Read runs one query per call and turns each document with a nonzero remainder into a key plus a
' DebtsInfo with one bucket filled. The public methods choose the key column and filter, then fold
' those rows together with Add. DebtsByBranch keeps one entry per branch, or per branch and
' partner bonity; the Specific methods fold everything into a single DebtsInfo.
Namespace NETCore.BI
''' <summary>
''' Pohledavky: neuhrazene vydane faktury (ID_TypDokladu 2, ID_DruhDokladu 1) pred splatnosti a po
''' ni a vydane doklady bez faktury (jiny druh), po strediscich a obchodnicich.
''' </summary>
Public Class CompanyDebtsInfo

    ''' <summary>
    ''' Result holder. Read fills exactly one of the three Debts amounts per document, and the
    ''' totals come from Add.
    ''' </summary>
    Public Class DebtsInfo
        Public Property BranchID As Integer
        Public Property BranchName As String = ""
        Public Property SalesmanID As Integer
        Public Property SalesmanName As String = ""
        Public Property Bonity As String = ""
        Public Property DebtsBefore As Double
        Public Property DebtsAfter As Double
        Public Property DebtsWOInvoice As Double
    End Class

    ''' <summary>Pohledavky po strediscich; se SplitByBonity zvlast po bonite partneru.</summary>
    Public Shared Function DebtsByBranch(ByVal SplitByBonity As Boolean) As SortedList(Of String, DebtsInfo)
        ' Keys are strings, so the list orders branches as text: "10" sorts before "2".
        Dim l As New SortedList(Of String, DebtsInfo)
        For Each r In Read("d.ID_Stredisko", "", -1)
            ' Branch 3 with bonity "A" gives key "3|A" when SplitByBonity is set, otherwise "3",
            ' which merges all bonities of branch 3. Documents with no branch arrive as key 0.
            Dim k As String = r.Key & If(SplitByBonity, "|" & r.Value.Bonity, "")
            ' The first row for a key creates the entry and copies that row's bonity. With
            ' SplitByBonity off, the stored Bonity is whatever the branch's first document had.
            If Not l.ContainsKey(k) Then l.Add(k, New DebtsInfo With {.BranchID = r.Key, .BranchName = Strediska.Stredisko.Nazev(r.Key, True), .Bonity = r.Value.Bonity})
            Add(l(k), r.Value)
        Next
        Return l
    End Function

    ''' <summary>
    ''' SplitByBonity is not used here; every document of the branch folds into one DebtsInfo. A
    ''' branch with no open documents returns all amounts at zero.
    ''' </summary>
    Public Shared Function DebtsByBranchSpecific(ByVal IDStredisko As Integer, ByVal SplitByBonity As Boolean) As DebtsInfo
        Dim i As New DebtsInfo With {.BranchID = IDStredisko, .BranchName = Strediska.Stredisko.Nazev(IDStredisko, True)}
        For Each r In Read("d.ID_Stredisko", " AND d.ID_Stredisko=@ID", IDStredisko)
            Add(i, r.Value)
        Next
        Return i
    End Function

    Public Shared Function DebtsBySalesmanSpecific(ByVal IDSalesman As Integer) As DebtsInfo
        Dim i As New DebtsInfo With {.SalesmanID = IDSalesman, .SalesmanName = Users.User.JmenoUzivatele(IDSalesman, "")}
        For Each r In Read("d.ID_Obchodnik", " AND d.ID_Obchodnik=@ID", IDSalesman)
            Add(i, r.Value)
        Next
        Return i
    End Function

    ''' <summary>
    ''' Adds only the three amounts; the IDs, names and bonity of i stay as they were.
    ''' </summary>
    Private Shared Sub Add(ByVal i As DebtsInfo, ByVal r As DebtsInfo)
        i.DebtsBefore += r.DebtsBefore : i.DebtsAfter += r.DebtsAfter : i.DebtsWOInvoice += r.DebtsWOInvoice
    End Sub

    ''' <summary>Neuhrazene castky dokladu (radky po sleve bez Uhrazeno) po klici a bonite partnera.</summary>
    Private Shared Function Read(ByVal Key As String, ByVal Where As String, ByVal ID As Integer) As List(Of KeyValuePair(Of Integer, DebtsInfo))
        Dim l As New List(Of KeyValuePair(Of Integer, DebtsInfo))
        ' Zbyva is the sum of the document's discounted lines minus Uhrazeno; for a document with
        ' no lines the subquery yields NULL, so Zbyva is NULL too. Key and Where are concatenated
        ' into the text, and Where must use @ID for its filter.
        Dim cm As New SqlCommand("SELECT isnull(" & Key & ", 0) AS Klic, isnull(k.Bonita, '') AS Bonita, d.ID_DruhDokladu, d.Splatnost, " &
                                 "(SELECT sum(isnull(p.Cena_Celkem_PoSleve, 0)) FROM DOKLADY_Polozky p WHERE p.ID_Doklad=d.ID) - isnull(d.Uhrazeno, 0) AS Zbyva " &
                                 "FROM DOKLADY d LEFT JOIN SYSTEM_Kontakty k ON k.ID=d.ID_Kontakt WHERE d.ID_TypDokladu=2" & Where, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            ' @ID is added on every call, including DebtsByBranch's -1, whose Where does not
            ' reference it.
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            While rd.Read
                ' Skips documents without lines and fully paid ones. A negative remainder
                ' (overpaid) is kept and lowers the totals.
                If IsDBNull(rd("Zbyva")) OrElse CDbl(rd("Zbyva")) = 0 Then Continue While
                Dim i As New DebtsInfo With {.Bonity = rd("Bonita") & ""}
                ' Val of the text turns a NULL kind into 0, so such a document counts as without
                ' an invoice.
                If Val(rd("ID_DruhDokladu") & "") <> 1 Then
                    i.DebtsWOInvoice = CDbl(rd("Zbyva"))
                ElseIf Not IsDBNull(rd("Splatnost")) AndAlso CDate(rd("Splatnost")) < Now.Date Then
                    i.DebtsAfter = CDbl(rd("Zbyva"))
                Else
                    i.DebtsBefore = CDbl(rd("Zbyva"))
                End If
                ' Klic is already isnull'd to 0 in the query, so CInt does not meet NULL.
                l.Add(New KeyValuePair(Of Integer, DebtsInfo)(CInt(rd("Klic")), i))
            End While
        Finally
            ' Runs even when the query or a conversion throws.
            Database.Close(rd, cm)
        End Try
        Return l
    End Function
    ''' <summary>Pohledavky jednoho partnera (Partneri.Kredit.StavKreditu).</summary>
    Public Shared Function DebtsByPartnerSpecific(ByVal IDPartner As Integer) As DebtsInfo
        ' The partner result leaves branch, salesman and bonity empty; only the amounts are
        ' filled.
        Dim i As New DebtsInfo
        For Each r In Read("d.ID_Kontakt", " AND d.ID_Kontakt=@ID", IDPartner)
            Add(i, r.Value)
        Next
        Return i
    End Function
End Class
End Namespace
