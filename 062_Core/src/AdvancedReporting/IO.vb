' Keeps report files as binary data in the Report column of AdvancedReporting_ListOfReports rows,
' keyed by ID. Writes go through SetReport, which updates only that column, so clearing leaves the
' row in place. Reads for the existence check and the export go through ReadReport, which treats a
' missing row and a NULL Report alike. Loading into a ReportDocument is handed to
' Printing.IO.LoadReport, and DeleteReport removes the whole row.
Imports CrystalDecisions.CrystalReports.Engine

Namespace AdvancedReporting
''' <summary>
''' Soubory sestav Advanced Reporting v AdvancedReporting_ListOfReports.Report.
''' </summary>
Public Module IO

    Public Function GetReport(ByVal ID As Integer) As ReportDocument
        ' The query and ID go to Printing.IO.LoadReport, which does the reading and loading. The
        ' nolock hint lets SQL Server read without waiting on row locks.
        Return Printing.IO.LoadReport("SELECT Report FROM AdvancedReporting_ListOfReports with (nolock) WHERE ID=@ID", ID)
    End Function

    ''' <summary>Ulozi soubor FileName jako sestavu zaznamu ID.</summary>
    Public Sub SaveReport(ByVal FileName As String, ByVal ID As Integer)
        SetReport(ID, System.IO.File.ReadAllBytes(FileName))
    End Sub

    ''' <summary>Odstrani ulozenou sestavu, zaznam zustane.</summary>
    Public Sub ClearReport(ByVal ID As Integer)
        SetReport(ID, DBNull.Value)
    End Sub

    Public Function ReportExist(ByVal ID As Integer) As Boolean
        ' False both for a row whose Report is NULL and for an ID with no row, because ReadReport
        ' returns DBNull in both cases.
        Return Not IsDBNull(ReadReport(ID))
    End Function

    ''' <summary>Ulozi sestavu do souboru, ktery vybere uzivatel.</summary>
    Public Sub ExportReport(ByVal ID As Integer)
        Dim Data As Object = ReadReport(ID)
        ' With nothing stored, no dialog is shown.
        If IsDBNull(Data) Then Exit Sub
        Using dlg As New SaveFileDialog
            ' Cancelling the dialog writes nothing. The stored value is cast straight to a byte
            ' array.
            If dlg.ShowDialog = DialogResult.OK Then System.IO.File.WriteAllBytes(dlg.FileName, CType(Data, Byte()))
        End Using
    End Sub

    Public Sub DeleteReport(ByVal ID As Integer)
        Global.Core.NETCore.Database.DeleteRecord("AdvancedReporting_ListOfReports", ID, False, "")
    End Sub

    Private Function ReadReport(ByVal ID As Integer) As Object
        Dim Data As Object = Global.Core.NETCore.Database.Scalar("SELECT Report FROM AdvancedReporting_ListOfReports with (nolock) WHERE ID=@ID", "@ID", ID)
        ' A Nothing result is turned into DBNull, so callers test a single value for "no report".
        Return If(Data Is Nothing, DBNull.Value, Data)
    End Function

    Private Sub SetReport(ByVal ID As Integer, ByVal Data As Object)
        Dim cm As New SqlCommand("UPDATE AdvancedReporting_ListOfReports SET Report=@Report WHERE ID=@ID", Global.Core.NETCore.Database.Connection)
        ' Size -1 declares varbinary(max), so a whole file of any length is sent. The explicit
        ' type also keeps the DBNull from ClearReport typed as binary.
        cm.Parameters.Add("@Report", SqlDbType.VarBinary, -1).Value = Data
        cm.Parameters.AddWithValue("@ID", ID)
        Try
            cm.ExecuteNonQuery()
        Finally
            ' The command is closed even when the update throws, and the exception still reaches
            ' the caller. An ID with no row updates nothing and raises no error.
            Global.Core.NETCore.Database.Close(cm)
        End Try
    End Sub

End Module
End Namespace
