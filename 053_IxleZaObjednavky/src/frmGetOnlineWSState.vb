' Starts one asynchronous online web-service load per supplier ID in iSupplierList and shows
' progress in two labels. StartLoad walks the IDs in order. For each one it builds an
' OnlineWSController from that supplier's service type and its configuration for the current
' session's centre, and records the supplier's name and 1-based position in shared fields. The
' progress handler reads those fields, so the labels show whichever supplier the loop set last.
' The start and end handlers do nothing.
Imports Core.NETCore.Partneri.Dodavatel.OnLine
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.Partneri

Public Class frmGetOnlineWSState

    ''' <summary>
    ''' Pairs a supplier ID, which defaults to 1, with a grid cell.
    ''' </summary>
    Public Class OrderGridPair
        Public Property IDDodavatel As Integer = 1
        Public Property GridCell As Infragistics.Win.UltraWinGrid.UltraGridCell
    End Class

    ''' <summary>
    ''' Supplier IDs are processed in list order, and Count is the denominator of the progress
    ''' label.
    ''' </summary>
    Private iSupplierList As New List(Of Integer)

    Private WithEvents WSControler As OnlineWSController
    Private cSupplier As String = ""
    ''' <summary>
    ''' Holds the 1-based position of the supplier being loaded.
    ''' </summary>
    Private cCurrent As Integer = 0

    Private Sub StartLoad()

        ' Starting at 1 keeps cCurrent 1-based and skips the handler block on the first pass.
        Dim i As Integer = 1

        For Each supplierList As Integer In iSupplierList
            Dim prevControler As OnlineWSController = WSControler
            cSupplier = Partner.Nazev(supplierList)
            cCurrent = i

            ' Reassigning this WithEvents field unhooks the handlers from the previous controller,
            ' so they are attached to it again below.
            WSControler = New OnlineWSController(Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSType(supplierList), Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(supplierList, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
            If i > 1 AndAlso prevControler IsNot Nothing Then
                AddHandler prevControler.AsyncLoadStart, AddressOf WSControler_AsyncLoadStart
                AddHandler prevControler.AsyncLoadProgress, AddressOf WSControler_AsyncLoadProgress
                AddHandler prevControler.AsyncLoadEnd, AddressOf WSControler_AsyncLoadEnd
            End If

            Dim reqList As New List(Of wsStateRequestItem)

            ' The request list passed here is empty.
            WSControler.GetItemsAsync(reqList)

            i = i + 1
        Next

    End Sub

    Private Sub WSControler_AsyncLoadEnd(ByVal r As wsStateResponse) Handles WSControler.AsyncLoadEnd

    End Sub

    Private Sub WSControler_AsyncLoadProgress(ByVal Total As Integer, ByVal Finished As Integer) Handles WSControler.AsyncLoadProgress
        ' For example, the third of five suppliers, named X, gives "Dodavatel: X (3 z 5)".
        lblStateTotal.Text = "Dodavatel: " & cSupplier & " (" & cCurrent & " z " & iSupplierList.Count & ")"
        lblStateCurrent.Text = "Položka " & Finished & " z " & Total
    End Sub

    Private Sub WSControler_AsyncLoadStart(ByVal Items As Integer) Handles WSControler.AsyncLoadStart

    End Sub
End Class
