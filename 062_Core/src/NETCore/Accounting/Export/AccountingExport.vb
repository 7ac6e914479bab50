' Exports documents for a period. ProcessExport resolves the settings object for the chosen
' system, builds a parameterized query over DOKLADY from the filters, and loads the rows. It then
' lets the caller cancel through OnCheckCancel, formats the rows, and writes a file unless Preview
' is set. Progress is reported in two steps. Failures are stored in ErrorCode and ErrorText and
' raised through OnError. WorkCompleted is raised from Finally, so it follows every path: success,
' missing settings, cancellation and exceptions.
Imports System.Text

Namespace NETCore.Accounting.Export

    ''' <summary>
    ''' Export dokladů za období do účetního systému: doklady z tabulky DOKLADY (vydané/přijaté podle druhu,
    ''' tuzemské/zahraniční podle měny) v podobě, kterou nastavení exportu systému určuje (text, Excel, HTML).
    ''' Náhled výsledek jen drží (PreviewText, PreviewDT), jinak se zapíše do adresáře exportu.
    ''' </summary>
    Public Class AccountingExport
        Implements IAccountingExport

        Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String) Implements IAccountingExport.OnProgress
        Public Event WorkCompleted() Implements IAccountingExport.WorkCompleted
        Public Event OnError(ByVal nError As EXPORT_ERROR_CODE) Implements IAccountingExport.OnError
        Public Event OnCheckCancel(ByRef Cancel As Boolean) Implements IAccountingExport.OnCheckCancel

        Public ReadOnly Property ErrorCode As EXPORT_ERROR_CODE = EXPORT_ERROR_CODE.NO_ERROR Implements IAccountingExport.ErrorCode
        Public ReadOnly Property ErrorText As String = "" Implements IAccountingExport.ErrorText
        Public Property PreviewText As String = "" Implements IAccountingExport.PreviewText
        Public Property PreviewDT As DataTable Implements IAccountingExport.PreviewDT
        Public Property PreviewContactsText As String = "" Implements IAccountingExport.PreviewContactsText
        Public Property PreviewContactsDT As DataTable Implements IAccountingExport.PreviewContactsDT

        Public Sub ProcessExport(ByVal AccountingType As Config.Export.ACCOUNTING_TYPES, ByVal DocTypes As Config.Export.DOC_TYPES_EXPORTFORM, ByVal Foreign As Config.Export.EXPORT_FOREIGN_DOC, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Preview As Boolean, ByVal IDStredisko As Integer, ByVal FileName As String) Implements IAccountingExport.ProcessExport
            ' Resetting the error state lets a reused instance start clean.
            _ErrorCode = EXPORT_ERROR_CODE.NO_ERROR
            _ErrorText = ""
            Try
                Dim conf As Config.Export.ExportEDI = Config.Export.ExportConfig(AccountingType)
                If conf Is Nothing Then
                    _ErrorCode = EXPORT_ERROR_CODE.MAPPING_LOAD_ERROR
                    _ErrorText = "Nastavení exportu nenalezeno."
                    RaiseEvent OnError(_ErrorCode)
                    ' This Return is inside Try, so Finally still raises WorkCompleted after
                    ' OnError.
                    Return
                End If
                ' The arguments mean two overall steps with step 1 running; the inner bar has a
                ' maximum of 1 and stands at 0.
                RaiseEvent OnProgress(2, 1, "Načtení dokladů", 1, 0, "")
                Dim sql As New StringBuilder("SELECT D.ID, D.Cislo_Dokladu, D.Datum, D.ID_TypDokladu, D.ID_DruhDokladu, D.ID_Kontakt, D.VariabilniSymbol, D.Castka FROM DOKLADY D WHERE D.Datum >= @Od AND D.Datum < @Do")
                ' @Stredisko is always passed at the Tabulka call but is used only here; zero or a
                ' negative value exports all centres.
                If IDStredisko > 0 Then sql.Append(" AND D.ID_Stredisko = @Stredisko")
                Select Case DocTypes
                    ' VydaneAPrijate adds no condition, so both document types are exported.
                    Case Config.Export.DOC_TYPES_EXPORTFORM.Vydane : sql.Append(" AND D.ID_TypDokladu = 2")
                    Case Config.Export.DOC_TYPES_EXPORTFORM.Prijate : sql.Append(" AND D.ID_TypDokladu = 1")
                End Select
                Select Case Foreign
                    ' Vse adds no condition; a NULL Je_Zahranicni counts as domestic.
                    Case Config.Export.EXPORT_FOREIGN_DOC.Tuzemske : sql.Append(" AND isnull(D.Je_Zahranicni, 0) = 0")
                    Case Config.Export.EXPORT_FOREIGN_DOC.Zahranicni : sql.Append(" AND isnull(D.Je_Zahranicni, 0) = 1")
                End Select
                sql.Append(" ORDER BY D.Datum, D.ID")
                ' Truncating DateTo and adding a day makes the bound exclusive: DateTo at 15:30
                ' becomes the next midnight, so the whole last day is included.
                Dim dt As DataTable = Core.NETCore.Database.Tabulka(sql.ToString, "@Od", DateFrom.Date, "@Do", DateTo.Date.AddDays(1), "@Stredisko", IDStredisko)
                dt.TableName = "Doklady"
                Dim cancel As Boolean = False
                RaiseEvent OnCheckCancel(cancel)
                ' Cancelling returns before PreviewDT and PreviewText are set, so they keep their
                ' earlier values; no file is written.
                If cancel Then Return
                RaiseEvent OnProgress(2, 2, "Zápis exportu", 1, 1, "")
                PreviewDT = dt
                ' Only HTML gets markup; TEXT and EXCEL both produce tab-separated text and a .txt
                ' file.
                PreviewText = Format(dt, conf.ExportFormat)
                If Not Preview Then
                    ' The default name joins the export directory, the system's enum name and a
                    ' timestamp to the second.
                    If FileName = "" Then FileName = System.IO.Path.Combine(conf.ExportDir, AccountingType.ToString & "_" & Now.ToString("yyyyMMddHHmmss") & If(conf.ExportFormat = Config.Export.EXPORT_FORMAT.HTML, ".html", ".txt"))
                    ' WriteAllText overwrites any existing file; Encoding.UTF8 also writes a byte
                    ' order mark.
                    System.IO.File.WriteAllText(FileName, PreviewText, Encoding.UTF8)
                End If
            Catch ex As Exception
                ' Any exception, including a failed query or file write, ends up here.
                _ErrorCode = EXPORT_ERROR_CODE.EXPORT_ERROR
                _ErrorText = ex.Message
                RaiseEvent OnError(_ErrorCode)
            Finally
                RaiseEvent WorkCompleted()
            End Try
        End Sub

        Private Shared Function Format(ByVal dt As DataTable, ByVal ExportFormat As Config.Export.EXPORT_FORMAT) As String
            Dim sb As New StringBuilder
            Dim html As Boolean = ExportFormat = Config.Export.EXPORT_FORMAT.HTML
            ' The first row is column names; in text mode every value, the last included, is
            ' followed by a tab.
            If html Then sb.Append("<table><tr>") 
            For Each c As DataColumn In dt.Columns
                sb.Append(If(html, "<th>" & c.ColumnName & "</th>", c.ColumnName & vbTab))
            Next
            sb.AppendLine(If(html, "</tr>", ""))
            For Each r As DataRow In dt.Rows
                If html Then sb.Append("<tr>")
                For Each c As DataColumn In dt.Columns
                    ' Only HTML output encodes values; in text mode a tab or line break inside a
                    ' value is written unchanged, and NULL becomes an empty cell.
                    sb.Append(If(html, "<td>" & System.Net.WebUtility.HtmlEncode(r(c) & "") & "</td>", r(c) & "" & vbTab))
                Next
                sb.AppendLine(If(html, "</tr>", ""))
            Next
            If html Then sb.Append("</table>")
            Return sb.ToString
        End Function

    End Class

End Namespace
