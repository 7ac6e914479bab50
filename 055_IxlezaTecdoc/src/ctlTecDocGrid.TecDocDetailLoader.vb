' Writes catalog details, loaded on a BackgroundWorker, into one grid row when the worker
' completes, and releases the loader's resources on Dispose. The completion handler takes the
' result from e.Result, fills detail, property, image, info and separator cells of the stored row,
' then clears that row reference and raises OnFinish. Dispose sets a flag so a late completion is
' ignored. It also cancels the worker and disposes the image unless a row has taken it.
Imports Core.NETCore.Base
Imports Core.NETCore.UI
Imports InterfaceDefinition
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Core.NETCore.General
Imports System.ComponentModel
Imports Infragistics.Shared
Imports Core.NETCore.Database

Partial Public Class ctlTecDocGrid
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub SetControlProgress_CallBack(ByVal Control As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, ByVal Max As Integer, ByVal Val As Integer)
    Public Delegate Sub SetControlText_CallBack(ByVal Control As System.Windows.Forms.Control, ByVal Text As String)

    ''' <summary>
    ''' Returned through the worker's e.Result; the completion handler reads ResultSet but not
    ''' GridRows.
    ''' </summary>
    Public Structure iNewFillRowDetailsRequestObject
        Public ResultSet As InterfaceDefinition.RALMETEC.WebCatalogResult
        Public GridRows As RowsCollection
    End Structure

#Region " TecDoc detail loader Class "
    ''' <summary>
    ''' Diese Klasse nimmt das RALMETEC Result und lädt die Details via Hintergrundthread und füllt diese in die jeweilige Row um die GUI nicht zu blockieren.
    ''' </summary>
    ''' <remarks></remarks>
    Partial Private Class TecDocDetailLoader
        Implements IDisposable
        Public Delegate Sub OnFinishEventHandler()
        Private Sub BGRowDetails_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGRowDetails.RunWorkerCompleted
            ' Checked before the Try, so a completion after Dispose neither touches the row nor
            ' raises OnFinish.
            If IsDisposing Then Exit Sub
            Try
                If e.Result Is Nothing Then Exit Sub
                If iRow Is Nothing Then Exit Sub
                If iRow.Disposed Then Exit Sub
                Dim iNewFillDetails As iNewFillRowDetailsRequestObject = CType(e.Result, iNewFillRowDetailsRequestObject)
                ' With an empty result set the row is left unchanged and the image stays with the
                ' loader, so Dispose still releases it.
                If iNewFillDetails.ResultSet.Count > 0 Then
                    ' Every item writes into the same row, so with several items the last one's
                    ' values remain.
                    For Each WebCatalogItem As InterfaceDefinition.RALMETEC.WebCatalogItem In iNewFillDetails.ResultSet.Items.Values
                        With WebCatalogItem
                            With iRow
                                .Cells("IsDetailLoaded").Value = 1
                                .Cells("Props_A").Value = ""
                                .Cells("Props_B").Value = ""
                                ' Names and values are appended line by line so both cells stay
                                ' aligned. For example, entries (Width, 20, mm) and (Weight, 1.5,
                                ' kg) give "Width:" and "Weight:" in Props_A and "20 mm" and "1.5
                                ' kg" in Props_B.
                                For EntryCount As Integer = 0 To WebCatalogItem.TechnicalInformations.Count - 1
                                    With .Cells("Props_A")
                                        .Value &= WebCatalogItem.TechnicalInformations(EntryCount).Name & ":" & vbNewLine
                                    End With
                                    With .Cells("Props_B")
                                        .Value &= WebCatalogItem.TechnicalInformations(EntryCount).Value & " " & WebCatalogItem.TechnicalInformations(EntryCount).Unit & vbNewLine
                                    End With
                                Next
                                If iImage IsNot Nothing Then
                                    .Cells("Image").Value = iImage
                                Else
                                    .Cells("Image").Value = My.Resources.b_noimage
                                End If
                                .Cells("IxlezaInfo_A").Value = WebCatalogItem
                                ' An empty usage number leaves the Separator cell's value and
                                ' appearance as they were.
                                If WebCatalogItem.TecDocItem.UsageNumber.Length > 0 Then
                                    .Cells("Separator").Value = WebCatalogItem.TecDocItem.UsageNumber
                                    .Cells("Separator").Appearance = .Band.Layout.Appearances("UsageNumbers")
                                End If
                            End With
                        End With
                    Next
                    ' The row now holds the image, so Dispose must not release it.
                    iImage = Nothing
                End If

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                ' Runs on success and failure alike, so the loader no longer refers to the row
                ' afterwards.
                iRow = Nothing
                RaiseEvent OnFinish()
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            IsDisposing = True
            BGRowDetails.CancelAsync()
            BGRowDetails.Dispose()
            iRow = Nothing
            If iImage IsNot Nothing Then
                iImage.Dispose()
            End If
        End Sub
    End Class

#End Region
End Class
