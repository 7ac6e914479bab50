' Lists saved Crystal reports in a two-level tree, with groups on top and reports below, and lets
' the user add, edit, delete, refresh and run them from a toolbar. PopulateStatistics rebuilds the
' tree from the report list table, calls GetSubItems for each group, and then calls SetTlacitka.
' SetTlacitka enables Run, Edit and Delete only when a report node is selected. Report nodes are
' keyed by their ID, which the toolbar handler turns back into a number with Val before calling
' the report IO routines. Running a report applies the current connection's server and credentials
' to each table, asks for a partner when the report has a PartnerID parameter, and hands the
' document to the viewer, which the print and export buttons act on.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports CrystalDecisions.Shared

Public Class frmAdvancedReporting

    Private Sub PopulateStatistics()
        TreeOuts.Nodes.Clear()
        ' Group names come back distinct via GROUP BY. Each becomes a top-level node keyed "L1_"
        ' plus the trimmed name, a prefix that SetTlacitka and the select handler use to tell
        ' groups from reports.
        Dim ErrorsCommand As New SqlClient.SqlCommand("SELECT Skupina FROM AdvancedReporting_ListOfReports group by skupina order by Skupina ", Core.NETCore.Database.Connection)
        Dim ErrorReader As SqlClient.SqlDataReader = ErrorsCommand.ExecuteReader
        While ErrorReader.Read()
            Dim skupina As UltraTreeNode = TreeOuts.Nodes.Add("L1_" & Trim(ErrorReader("Skupina") & ""), Trim(ErrorReader("Skupina") & ""))
            ' GetSubItems runs its own reader on the same shared connection while this reader is
            ' still open, so the connection must allow multiple active result sets.
            GetSubItems(skupina)
            skupina.ExpandAll()
        End While
        Core.NETCore.Database.Close(ErrorReader, ErrorsCommand)
        ' Refreshes the toolbar buttons for whatever is selected after the rebuild.
        SetTlacitka()
    End Sub
    Private Sub GetSubItems(ByVal Group As UltraTreeNode)
        Dim ErrorsCommand As New SqlClient.SqlCommand("SELECT ID,Nazev FROM AdvancedReporting_ListOfReports with (nolock) WHERE Skupina=@Skupina order by Nazev ", Core.NETCore.Database.Connection)
        ' The node's text, already trimmed, is the filter value, so a group's reports are found by
        ' its displayed name.
        ErrorsCommand.Parameters.AddWithValue("@Skupina", Group.Text)
        Dim ErrorReader As SqlClient.SqlDataReader = ErrorsCommand.ExecuteReader
        While ErrorReader.Read()
            ' The key is the report ID as text, which the toolbar handler parses back with Val.
            Dim node As UltraTreeNode = Group.Nodes.Add(Trim(ErrorReader("ID") & ""), Trim(ErrorReader("Nazev") & ""))
            node.LeftImages.Add(My.Resources.Reports_Pie_Chart_Search)

        End While
        Core.NETCore.Database.Close(ErrorReader, ErrorsCommand)
    End Sub
    Private Sub TreeOuts_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeOuts.AfterSelect
        If e.NewSelections.Count > 0 Then
            ' Groups with children just expand, and a node without children falls into the checks
            ' below.
            If e.NewSelections.Item(0).Nodes.Count > 0 Then
                e.NewSelections.Item(0).Expanded = True
            Else
                Try
                    If TreeOuts.SelectedNodes.Count < 1 Then Exit Sub
                    ' A key containing "L1_" is a group with no reports, so the handler leaves
                    ' before the button refresh at the end.
                    If InStr(e.NewSelections(0).Key, "L1_") <> 0 Then Exit Sub
                Catch ex As Exception
                    Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
                End Try

            End If
        End If
        SetTlacitka()
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim key As String = e.Tool.Key
        Select Case key
            Case "Add"
                ' A new ID is taken from the list table, and True opens the dialog for creating.
                ' The tree reloads only when the dialog returns OK.
                Dim add As New AddAdvancedReport(Core.NETCore.Database.NewID("AdvancedReporting_ListOfReports"), True)
                If add.ShowDialog = Windows.Forms.DialogResult.OK Then PopulateStatistics()
            Case "Edit"
                ' Edit is enabled only for a report node, so the key is a report ID. For example,
                ' key "42" gives ID 42.
                Dim edit As New AddAdvancedReport(CInt(Val(TreeOuts.SelectedNodes(0).Key)), False)
                If edit.ShowDialog = Windows.Forms.DialogResult.OK Then PopulateStatistics()
            Case "Delete"
                Core.AdvancedReporting.IO.DeleteReport(CInt(Val(TreeOuts.SelectedNodes.Item(0).Key)))
                PopulateStatistics()
            Case "Refresh"
                PopulateStatistics()
            Case "Run"

                Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = Core.AdvancedReporting.IO.GetReport(CInt(Val(TreeOuts.SelectedNodes.Item(0).Key)))
                Dim _crLogonInfo As New TableLogOnInfo()
                _crLogonInfo.ConnectionInfo.ServerName = Core.CurrentConnection.mdCurrent.ConnectFile.DBServerName
                _crLogonInfo.ConnectionInfo.UserID = Core.CurrentConnection.mdCurrent.ConnectFile.DBUserName
                _crLogonInfo.ConnectionInfo.Password = Core.CurrentConnection.mdCurrent.ConnectFile.DBUserPwd
                ' Every table in the report gets the same logon, so it connects with the current
                ' session's server and credentials.
                For Each _crTable As CrystalDecisions.CrystalReports.Engine.Table In report.Database.Tables
                    _crTable.ApplyLogOnInfo(_crLogonInfo)
                Next
                For Each m As CrystalDecisions.Shared.ParameterField In report.ParameterFields
                    If m.Name = "PartnerID" Then
                        ' A return of -1 means no partner was chosen. The report is then closed
                        ' and disposed, and the viewer keeps its old document.
                        Dim zakaznikid As Integer = Core.NETCore.Partneri.Partner.GetNew.List()
                        If zakaznikid <> -1 Then
                            m.CurrentValues.AddValue(zakaznikid)
                        Else
                            report.Close()
                            report.Dispose()
                            Exit Sub
                        End If
                    End If
                Next
                Core.NETCore.UserInterface.UI.TaskShow(Me, "IxleZa Advanced Reporting", "Probíhá generování přehledu...", "Generování přehledu může trvat i několik minut v závislosti na rozsahu a množství dat.")
                ' The previous document is kept so it can be closed and disposed once the viewer
                ' switches, unless it is the same object as the new one.
                Dim previous As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(Me.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Me.CrystalReportViewer1.ReportSource = report
                If previous IsNot Nothing AndAlso previous IsNot report Then
                    previous.Close()
                    previous.Dispose()
                End If
                Core.NETCore.UserInterface.UI.TaskHide()
        End Select
    End Sub

    ''' <summary>
    ''' Passing False builds the form with an empty tree, which stays empty until something such as
    ''' Refresh loads it.
    ''' </summary>
    Public Sub New(ByVal Load As Boolean)
        InitializeComponent()
        Me.CrystalReportViewer1.BorderStyle = BorderStyle.None
        If Load Then PopulateStatistics()
    End Sub

    Private Sub SetTlacitka()
        If TreeOuts.SelectedNodes.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("Run").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            ' Group keys start with "L1_", so any key containing "L1" disables the three report
            ' actions.
            If InStr(TreeOuts.SelectedNodes(0).Key, "L1") <> 0 Then
                Me.UltraToolbarsManager1.Tools("Run").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Else
                Me.UltraToolbarsManager1.Tools("Run").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            End If
        End If
    End Sub

    Private Sub btnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTisk.Click
        ' Print and export act on whatever document the viewer currently holds, including none if
        ' no report has run.
        CrystalReportViewer1.PrintReport()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        CrystalReportViewer1.ExportReport()
    End Sub

End Class
