' Writes invoice lists and delivery note lists to PROCAD XML files. VydaneDoklady handles invoices
' and DodaciListy handles delivery notes, and each class has two shared overloads: one picks the
' records by partner and date range, the other by a list of document IDs. Every overload follows
' the same path: show a progress notice, load the list through [Shared].Functions, turn it into an
' XmlDocument with SaveToXML_GALLENEX, save it to FilePath, then hide the notice. No state is kept
' between calls.
#Region "Imports"

Imports System.Xml
Imports System.Xml.Serialization
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports InterfaceDefinition

#End Region

Namespace Export.ProCAD
    ''' <summary>
    ''' Exports invoice lists as XML through SaveToXML_GALLENEX. Each overload hides the progress notice
    ''' on both success and failure.
    ''' </summary>
    Public Class VydaneDoklady

#Region "Functions"

        ''' <summary>
        ''' Picks the invoices of one partner from DateFrom to DateTo. Whether those dates are
        ''' inclusive is decided by GetInvoiceList, not here.
        ''' </summary>
        Public Shared Sub ExportToProcadXML(ByVal IDPartner As Integer, DateFrom As Date, DateTo As Date, ByVal FilePath As String)

            ' Any exception from loading, converting or writing hides the notice and is shown to the
            ' user; the caller gets no error, and FilePath may be missing or hold an earlier export.
            Try

                UserInterface.UI.TaskShow(Nothing, "EDI - Export dat (Vydané doklady) ", "Export dat", "Probíhá export dat do formátu PROCAD XML")

                Dim InvListFromDB As RALMETECInformation.InvoiceList = [Shared].Functions.GetInvoiceList(IDPartner, DateFrom, DateTo)

                Dim InvListToExport As XmlDocument = InvListFromDB.SaveToXML_GALLENEX()

                ' XmlDocument.Save creates the file at FilePath or overwrites an existing one.
                InvListToExport.Save(FilePath)

                InvListFromDB = Nothing
                InvListToExport = Nothing

                ' TaskHide is the last step inside Try, so the notice stays up until the file is
                ' written. The Catch hides it on failure, so it is hidden exactly once on either
                ' path.
                UserInterface.UI.TaskHide()

            Catch ex As Exception

                UserInterface.UI.TaskHide()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

            End Try

        End Sub

        ''' <summary>
        ''' Runs the same flow as the date-range overload, but the invoices are picked by their
        ''' document IDs.
        ''' </summary>
        Public Shared Sub ExportToProcadXML(ByVal DokladIDs As List(Of Integer), ByVal FilePath As String)

            Try

                UserInterface.UI.TaskShow(Nothing, "EDI - Export dat (Vydané doklady) ", "Export dat", "Probíhá export dat do formátu PROCAD XML")

                Dim InvListFromDB As RALMETECInformation.InvoiceList = [Shared].Functions.GetInvoiceList(DokladIDs)

                Dim InvListToExport As XmlDocument = InvListFromDB.SaveToXML_GALLENEX()

                InvListToExport.Save(FilePath)

                InvListFromDB = Nothing
                InvListToExport = Nothing

                UserInterface.UI.TaskHide()

            Catch ex As Exception

                UserInterface.UI.TaskHide()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

            End Try

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Exports delivery note lists with the same two overloads as VydaneDoklady. Any exception
    ''' hides the notice and is shown to the user; the caller gets no error.
    ''' </summary>
    Public Class DodaciListy

        Public Shared Sub ExportToProcadXML(ByVal IDPartner As Integer, DateFrom As Date, DateTo As Date, ByVal FilePath As String)

            Try

                UserInterface.UI.TaskShow(Nothing, "EDI - Export dat (Vydané doklady) ", "Export dat", "Probíhá export dat do formátu PROCAD XML")

                ' Loads the delivery notes of one partner between the two dates. This list type
                ' also provides SaveToXML_GALLENEX, so the output is built the same way as for
                ' invoices.
                Dim DLListFromDB As RALMETECInformation.DeliveryNoteList = [Shared].Functions.GetDeliveryNoteList(IDPartner, DateFrom, DateTo)

                Dim ListToExport As XmlDocument = DLListFromDB.SaveToXML_GALLENEX()

                ListToExport.Save(FilePath)

                DLListFromDB = Nothing
                ListToExport = Nothing

                UserInterface.UI.TaskHide()

            Catch ex As Exception

                UserInterface.UI.TaskHide()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

            End Try

        End Sub

        ''' <summary>
        ''' Picks the delivery notes by their document IDs instead of by partner and dates.
        ''' </summary>
        Public Shared Sub ExportToProcadXML(ByVal DokladIDs As List(Of Integer), ByVal FilePath As String)

            Try

                UserInterface.UI.TaskShow(Nothing, "EDI - Export dat (Vydané doklady) ", "Export dat", "Probíhá export dat do formátu PROCAD XML")

                Dim DLListFromDB As RALMETECInformation.DeliveryNoteList = [Shared].Functions.GetDeliveryNoteList(DokladIDs)

                Dim ListToExport As XmlDocument = DLListFromDB.SaveToXML_GALLENEX()

                ListToExport.Save(FilePath)

                DLListFromDB = Nothing
                ListToExport = Nothing

                UserInterface.UI.TaskHide()

            Catch ex As Exception

                ' Hides the notice before the error is reported.
                UserInterface.UI.TaskHide()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

            End Try

        End Sub


    End Class

End Namespace
