' Fills Infragistics combo editors with task types or task groups and reads a single name by ID.
' The two list methods differ only in the SQL they pass to FillList, and the two name methods only
' in the SQL they pass to Nazev.
Namespace NETCore.Project
''' <summary>
''' Seznamy skupin (PROJECT_Items_Groups) a typu (PROJECT_Items_Types) ukolu a jejich nazvy.
''' </summary>
Public Class UI

    ''' <summary>
    ''' Expects a query whose first column is an integer ID and whose second is the display text;
    ''' existing items are cleared first, so repeated calls do not duplicate entries.
    ''' </summary>
    Private Shared Sub FillList(ByVal Sql As String, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Cbo.Items.Clear()
        Cbo.Items.Add(-1, Ixleza.Controls.TSaver.TranslateObject("<není nastaveno>"))
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd(0)), Trim(rd(1) & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        ' When setting the value selects nothing, the first entry, the -1 not-set item, is chosen
        ' instead.
        Cbo.Value = Selected
        If Cbo.SelectedIndex < 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>Naplni seznam typy ukolu (prvni polozka -1 "nenastaveno") a vybere Selected.</summary>
    Public Shared Sub FillListOfTaskItemTypes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        FillList("SELECT ID, TypeName FROM PROJECT_Items_Types ORDER BY TypeName", Cbo, Selected)
    End Sub

    ''' <summary>Naplni seznam skupinami ukolu (prvni polozka -1 "nenastaveno") a vybere Selected.</summary>
    Public Shared Sub FillListOfTaskItemGroups(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        FillList("SELECT ID, GroupName FROM PROJECT_Items_Groups ORDER BY GroupName", Cbo, Selected)
    End Sub

    Private Shared Function Nazev(ByVal Sql As String, ByVal ID As Integer) As String
        ' A missing row or null name joined with an empty string becomes an empty string, so an
        ' unknown ID returns empty text.
        Return Trim(Database.Scalar(Sql, "@ID", ID) & "")
    End Function

    Public Shared Function TaskItemGroupName(ByVal ID As Integer) As String
        Return Nazev("SELECT GroupName FROM PROJECT_Items_Groups WHERE ID=@ID", ID)
    End Function

    Public Shared Function TaskItemTypeName(ByVal ID As Integer) As String
        Return Nazev("SELECT TypeName FROM PROJECT_Items_Types WHERE ID=@ID", ID)
    End Function
End Class
End Namespace
