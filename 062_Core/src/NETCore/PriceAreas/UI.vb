' Fills combos and shows a modal pick list from any query returning ID then name, used here for
' price areas and by the price level UI with its own query and base key. Naplnit puts a base entry
' first; Vyber builds its dialog in code on each call and returns the chosen ID or -1.
Namespace NETCore.PriceAreas
''' <summary>Vyber cenove oblasti (regionalniho ceniku, GLOBAL_PriceAreas).</summary>
Public Class UI

    ''' <summary>Polozky dotazu (ID, nazev), napred zakladni s ID Zakladni (-1; u hladin 0).</summary>
    Friend Shared Sub Naplnit(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Sql As String, ByVal IDSelected As Integer, Optional ByVal Zakladni As Integer = -1)
        ' Clearing first lets a combo be refilled; the base entry goes in before the query rows so
        ' it is always first, keyed by Zakladni, -1 for areas and 0 for levels.
        Cbo.Items.Clear()
        Cbo.Items.Add(Zakladni, Ixleza.Controls.TSaver.TranslateObject("<základní>"))
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                ' Column 0 must convert to Integer; column 1 is trimmed, and NULL names become
                ' empty.
                Cbo.Items.Add(CInt(rd(0)), Trim(rd(1) & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        ' The selection is set only after all items exist.
        Cbo.Value = IDSelected
    End Sub

    ''' <summary>Modalni okno se seznamem radku dotazu (ID, nazev); vraci vybrane ID nebo -1.</summary>
    Friend Shared Function Vyber(ByVal Titulek As String, ByVal Sql As String, ByVal IDSelected As Integer) As Integer
        Using f As New Form With {.Text = Titulek, .Width = 360, .Height = 420, .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
            Dim lst As New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "Value", .Name = "lstVyber"}
            Dim ok As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK, .Name = "btnOK"}
            f.Controls.Add(lst)
            f.Controls.Add(ok)
            f.AcceptButton = ok
            Dim cm As New SqlCommand(Sql, Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                rd = cm.ExecuteReader
                While rd.Read
                    ' Items are ID-name pairs shown through DisplayMember Value; the row whose ID
                    ' equals IDSelected is preselected.
                    Dim i As Integer = lst.Items.Add(New KeyValuePair(Of Integer, String)(CInt(rd(0)), Trim(rd(1) & "")))
                    If CInt(rd(0)) = IDSelected Then lst.SelectedIndex = i
                End While
            Finally
                Database.Close(rd, cm)
            End Try
            ' Double click sets the dialog result to OK, which closes the modal form just like the
            ' OK button.
            AddHandler lst.DoubleClick, Sub() f.DialogResult = DialogResult.OK
            ' Closing the window any other way, or confirming with nothing selected, returns -1.
            If f.ShowDialog() <> DialogResult.OK OrElse lst.SelectedItem Is Nothing Then Return -1
            Return CType(lst.SelectedItem, KeyValuePair(Of Integer, String)).Key
        End Using
    End Function

    Public Shared Sub FillListOfPriceAreas(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Naplnit(Cbo, "SELECT ID, Nazev FROM GLOBAL_PriceAreas ORDER BY Nazev", IDSelected)
    End Sub

    ''' <summary>ID vsech cenovych oblasti, napred -1 (zakladni cenik).</summary>
    Public Shared Function GetAreaList() As Collection
        Dim c As New Collection
        ' -1 for the base price list comes first, then every area ID in ascending order.
        c.Add(-1)
        Dim cm As New SqlCommand("SELECT ID FROM GLOBAL_PriceAreas ORDER BY ID", Database.Connection)
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                c.Add(CInt(rd(0)))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return c
    End Function

    Public Shared Function List(ByVal IDSelected As Integer) As Integer
        Return Vyber(Ixleza.Controls.TSaver.TranslateObject("Cenové oblasti"), "SELECT ID, Nazev FROM GLOBAL_PriceAreas ORDER BY Nazev", IDSelected)
    End Function

End Class
End Namespace
