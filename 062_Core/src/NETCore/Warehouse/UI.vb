Namespace NETCore.Warehouse
''' <summary>
''' Vyber skladu v seznamech (PROVOZOVNY_CIS_Sklady).
''' </summary>
Public Class UI

    ''' <summary>Co seznam skladu ukaze a vybere.</summary>
    Public Class WarehouseListOptions
        Public Property SelectID As Integer = -1
        Public Property NullValue As Boolean = False
        Public Property NullText As String = ""
        ''' <summary>Jen hlavni sklady (bez nadrazeneho skladu).</summary>
        Public Property JenHlavni As Boolean = False
        Public Property Checked As Boolean = False
    End Class

    Public Shared Sub SeznamSkladu(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal Options As WarehouseListOptions = Nothing)
        If Options Is Nothing Then Options = New WarehouseListOptions
        Cbo.Items.Clear()
        If Options.NullValue Then Cbo.Items.Add(-1, Options.NullText)
        Dim cm As New SqlCommand("SELECT ID, Number, Name FROM PROVOZOVNY_CIS_Sklady" & If(Options.JenHlavni, " WHERE isnull(ID_Parent,-1)<1", "") & " ORDER BY Number, Name", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(Trim(rd("Number") & "") & " " & Trim(rd("Name") & "")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = Options.SelectID
    End Sub

End Class
End Namespace
