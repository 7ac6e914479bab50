' Fills Infragistics combo boxes from the Intrastat code tables and edits the four Intrastat
' fields of one DOKLADY row in a dialog built in code. The four Fill methods all go through
' Naplnit, which reloads the items and then selects a code. UIShowInvoiceOptions reads the row,
' fills one combo per field with the stored value, and writes all four back only when OK closes
' the dialog.
Namespace NETCore.Intrastat
''' <summary>
''' Vyber ciselniku Intrastatu v combo boxech (INTRASTAT_CIS_*: dodaci podminky, povaha transakce,
''' druh dopravy, statisticky znak); hodnota je kod, text kod a nazev.
''' </summary>
Public Class UI

    Public Shared Sub FillListOfDeliveryTerms(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As String)
        Naplnit(Cbo, "INTRASTAT_CIS_DeliveryTerms", Vybrany)
    End Sub

    Public Shared Sub FillListOfTransactions(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer)
        ' The number is converted to text because the item values are the trimmed code strings.
        Naplnit(Cbo, "INTRASTAT_CIS_Transactions", CStr(Vybrany))
    End Sub

    Public Shared Sub FillListOfTransport(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer)
        Naplnit(Cbo, "INTRASTAT_CIS_Transport", CStr(Vybrany))
    End Sub

    Public Shared Sub FillListOfStatSymbol(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As String)
        Naplnit(Cbo, "INTRASTAT_CIS_StatSymbol", Vybrany)
    End Sub

    Private Shared Sub Naplnit(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Tabulka As String, ByVal Vybrany As String)
        Cbo.Items.Clear()
        ' The table name is joined into the SQL text because it cannot be a parameter; the methods
        ' above pass fixed names.
        Dim cm As New SqlCommand("SELECT Kod, Nazev FROM " & Tabulka & " ORDER BY Kod", Database.Connection)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        Try
            While rd.Read
                ' The item value is the trimmed code, and its text shows the code, a dash and the
                ' name.
                Cbo.Items.Add(Trim(rd("Kod") & ""), Trim(rd("Kod") & "") & " - " & Trim(rd("Nazev") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        ' Trimmed so that a stored value with padding matches a trimmed item value.
        Cbo.Value = Trim(Vybrany)
    End Sub

    ''' <summary>
    ''' Udaje Intrastatu vydaneho dokladu ID (dodaci podminky, povaha transakce, druh dopravy,
    ''' statisticky znak; sloupce DOKLADY.Intrastat_*) v okne; OK je ulozi.
    ''' </summary>
    Public Shared Function UIShowInvoiceOptions(ByVal ID As Integer) As DialogResult
        Dim Hodnoty As New DataTable
        Using a As New SqlDataAdapter("SELECT Intrastat_DeliveryTerms, Intrastat_Transaction, Intrastat_Transport, Intrastat_StatSymbol FROM DOKLADY WHERE ID=@ID", Database.Connection)
            a.SelectCommand.Parameters.AddWithValue("@ID", ID)
            a.Fill(Hodnoty)
            Database.Close(a.SelectCommand)
        End Using
        ' With no document row, every combo gets an empty or zero value.
        Dim r As DataRow = If(Hodnoty.Rows.Count > 0, Hodnoty.Rows(0), Nothing)
        Dim Pole(3) As Infragistics.Win.UltraWinEditors.UltraComboEditor
        Using f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Intrastat dokladu"), .Width = 420, .Height = 220, .StartPosition = FormStartPosition.CenterParent}
            ' Created from index 3 down because, with Dock Top, the control added last sits
            ' uppermost. The combos therefore appear in index order 0 to 3 from the top.
            For i As Integer = 3 To 0 Step -1
                Pole(i) = New Infragistics.Win.UltraWinEditors.UltraComboEditor With {.Dock = DockStyle.Top}
                f.Controls.Add(Pole(i))
            Next
            FillListOfDeliveryTerms(Pole(0), If(r Is Nothing, "", r(0) & ""))
            FillListOfTransactions(Pole(1), If(r Is Nothing, 0, CInt(Val(r(1) & ""))))
            FillListOfTransport(Pole(2), If(r Is Nothing, 0, CInt(Val(r(2) & ""))))
            FillListOfStatSymbol(Pole(3), If(r Is Nothing, "", r(3) & ""))
            ' Its DialogResult closes the form with OK. Closing the window any other way returns a
            ' different result, and nothing is saved.
            Dim OK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK", .DialogResult = DialogResult.OK}
            f.Controls.Add(OK)
            f.AcceptButton = OK
            Dim Vysledek As DialogResult = f.ShowDialog()
            If Vysledek <> DialogResult.OK Then Return Vysledek
            Dim cm As New SqlCommand("UPDATE DOKLADY SET Intrastat_DeliveryTerms=@P0, Intrastat_Transaction=@P1, Intrastat_Transport=@P2, Intrastat_StatSymbol=@P3 WHERE ID=@ID", Database.Connection)
            Try
                For i As Integer = 0 To 3
                    ' An empty selection is written as NULL; otherwise the selected code text is
                    ' written.
                    cm.Parameters.AddWithValue("@P" & i, If(Pole(i).Value, DBNull.Value))
                Next
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
            Return Vysledek
        End Using
    End Function
End Class
End Namespace
