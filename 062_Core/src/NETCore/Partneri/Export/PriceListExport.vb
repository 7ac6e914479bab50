' Exports products as tab-separated UTF-8 text for one partner. ProcessExport resets the error
' state, queries the products, builds the preview table and text, and writes them to a file unless
' Preview is set. Any exception is turned into ErrorCode, ErrorText and an OnError event.
' WorkCompleted is raised at the end of every call, after an error too.
Imports System.Text

Namespace NETCore.Partneri.Export

    ''' <summary>Export ceníku (produkty) nebo skladu (produkty se zásobou) pro partnera do souboru v jeho formátu.</summary>
    Public Class PriceListExport
        Implements IPriceListExport

        Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String) Implements IPriceListExport.OnProgress
        Public Event WorkCompleted() Implements IPriceListExport.WorkCompleted
        Public Event OnError(ByVal nError As EXPORT_ERROR_CODE) Implements IPriceListExport.OnError
        Public Event OnCheckCancel(ByRef Cancel As Boolean) Implements IPriceListExport.OnCheckCancel

        Public ReadOnly Property ErrorCode As EXPORT_ERROR_CODE = EXPORT_ERROR_CODE.NO_ERROR Implements IPriceListExport.ErrorCode
        Public ReadOnly Property ErrorText As String = "" Implements IPriceListExport.ErrorText
        Public Property PreviewText As String = "" Implements IPriceListExport.PreviewText
        Public Property PreviewDT As DataTable Implements IPriceListExport.PreviewDT

        Public Shared Function FileName(ByVal PartnerID As Integer, ByVal DocType As Config.Export.DOC_TYPES) As String
            ' A DOC_TYPES value Sklad and partner 12 give "Sklad_12.txt".
            Return DocType.ToString & "_" & PartnerID & ".txt"
        End Function

        Public Sub ProcessExport(ByVal PartnerID As Integer, ByVal DocType As Config.Export.DOC_TYPES, ByVal Archive As Boolean, ByVal StorageOnly As Boolean, ByVal EshopOnly As Boolean, ByVal EANOnly As Boolean, ByVal Preview As Boolean, ByVal File As String) Implements IPriceListExport.ProcessExport
            ' Writes the backing fields of the read-only properties, so an error from a previous
            ' run does not linger.
            _ErrorCode = EXPORT_ERROR_CODE.NO_ERROR
            _ErrorText = ""
            Try
                Dim conf As Config.Export.ExportEDI = Config.Export.ExportConfig(PartnerID)
                RaiseEvent OnProgress(1, 1, "Export", 1, 0, "")
                ' @Archiv 1 includes archived products; otherwise only products that are not
                ' archived are read.
                Dim sql As String = "SELECT P.ID, P.Kod_Zbozi, P.Popis FROM SKLAD_Produkty P WHERE (@Archiv = 1 OR isnull(P.Archivace, 0) = 0)"
                ' Stock mode keeps only products with at least one card whose FIFO quantity is
                ' above zero.
                If StorageOnly OrElse DocType = Config.Export.DOC_TYPES.Sklad Then sql &= " AND EXISTS (SELECT 1 FROM SKLAD_Karty K WHERE K.ID_Produkt = P.ID AND K.MJ_FIFO > 0)"
                Dim dt As DataTable = Core.NETCore.Database.Tabulka(sql & " ORDER BY P.Kod_Zbozi", "@Archiv", If(Archive, 1, 0))
                dt.TableName = "Produkty"
                Dim sb As New StringBuilder
                For Each r As DataRow In dt.Rows
                    ' One line per product with the columns joined by tabs; & "" turns DBNull into
                    ' an empty string.
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(x) x & "")))
                Next
                PreviewDT = dt
                PreviewText = sb.ToString
                If Not Preview Then
                    ' Without a file name, the file goes to the partner's export directory under
                    ' the name from FileName.
                    If File = "" Then File = System.IO.Path.Combine(conf.ExportDir, FileName(PartnerID, DocType))
                    ' Encoding.UTF8 writes a byte order mark, and an existing file is overwritten.
                    System.IO.File.WriteAllText(File, PreviewText, Encoding.UTF8)
                End If
            Catch ex As Exception
                _ErrorCode = EXPORT_ERROR_CODE.EXPORT_ERROR
                _ErrorText = ex.Message
                RaiseEvent OnError(_ErrorCode)
            Finally
                RaiseEvent WorkCompleted()
            End Try
        End Sub

    End Class

End Namespace
