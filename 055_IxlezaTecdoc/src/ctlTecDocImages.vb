' Displays an item's images one at a time, loading each picture's data from the TecDoc web service
' by its document id, with previous/next buttons and one numbered button per image. Init stores
' the item, takes the image list when the item's TecDoc data is valid, shows the first image or a
' placeholder, and builds the numbered buttons. Every navigation click changes CurrentImageIndex
' and then calls ShowImage, which loads that entry and refreshes which buttons are enabled. Clear
' returns the control to an empty state with no buttons.
Imports System.IO
Public Class ctlTecDocImages
    Private iItem As InterfaceDefinition.RALMETEC.WebCatalogItem
    Private Images As New ctlTecDocDetail.TecDocImages
    ''' <summary>
    ''' Zero-based position in Images; the enabled states set by SetPageButtons keep the previous
    ''' and next buttons from moving it outside the list.
    ''' </summary>
    Private CurrentImageIndex As Integer = 0
    Public Sub Clear()
        pcImage.Image = Nothing
        Me.Images = New ctlTecDocDetail.TecDocImages
        CurrentImageIndex = 0
        CreatePageButtons(0)
        SetPageButtons()
    End Sub
    Public Sub Init(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem, ByVal Images As ctlTecDocDetail.TecDocImages)
        Try
            Me.iItem = Item
            CurrentImageIndex = 0
            ' Images are replaced only for a valid item; otherwise the set from the previous Init,
            ' or an empty one, is kept.
            If Item.TecDocItem.Valid Then Me.Images = Images
            If Me.Images.TecDocImagesCount > 0 Then
                ShowImage()
            Else
                pcImage.Image = My.Resources.Resources.b_noimage
            End If
            CreatePageButtons(Me.Images.TecDocImagesCount)
            SetPageButtons()
        Catch ex As Exception
            ' Any failure while showing the first image or building buttons goes to the shared
            ' error handler instead of propagating to the caller.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub ShowImage()
        ' Each entry holds four fields separated by "/#/", and only the first, the document id, is
        ' used; an entry with any other number of parts loads nothing but still refreshes the
        ' buttons.
        Dim tmp As Array = Split(Me.Images.TecDocImages(CurrentImageIndex), "/#/")
        If tmp.Length = 4 Then
            Dim DocID As Integer = Val(tmp(0) & "")
            Dim StorageType As String = tmp(1)
            Dim Width As Integer = Val(tmp(2) & "")
            Dim Lenght As String = tmp(3)
            ShowTecDocImage(DocID)
        End If
        SetPageButtons()
    End Sub
    Private Sub ShowTecDocImage(ByVal DocID As Integer)
        Dim request As New Core.TecDocProxy.ArticleDocumentsByDocIdRequest
        Dim response As New Core.TecDocProxy.ArticleDocumentsByDocIdResponse
        request.provider = Core.Setting.SettingForTecDoc.Provider
        ' With thumbFlag set to False the full document is requested rather than a thumbnail; only
        ' the first returned document's data is used.
        request.thumbFlag = False
        request.docId = DocID
        response = TecDoc.TecDocWebService.getArticleDocumentsByDocId(request)

        Dim ms As New MemoryStream()
        Dim bw As New BinaryWriter(ms)
        bw.Write(response.data.array(0).docData)
        Dim byteArray As Byte() = response.data.array(0).docData

        ms.Read(byteArray, 0, byteArray.Length)
        ' The stream must be rewound after writing, or Image.FromStream would start reading at the
        ' end and find no data.
        ms.Position = 0
        Dim Img As System.Drawing.Image
        Img = System.Drawing.Image.FromStream(ms)
        bw.Flush()
        Dim oldImg As System.Drawing.Image = pcImage.Image
        pcImage.Image = Img
        ' The previous image is disposed only after the new one is assigned, so the picture box
        ' never holds a disposed image.
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub
    Public Sub CreatePageButtons(ByVal PagesCount As Integer)
        ' Disposing a control also removes it from the panel, so removing index 0 each time
        ' empties the collection and ends the loop.
        Do While pnPageButtons.Controls.Count > 0
            pnPageButtons.Controls(0).Dispose()
        Loop
        pnPageButtons.Controls.Clear()
        Dim b As Controls.IStandardButton
        For i = 0 To PagesCount - 1
            b = New Controls.IStandardButton
            b.Name = "PageButton_" & i
            ' Tag holds the zero-based image index that the click handler and SetPageButtons read
            ' back; Text shows it one-based, so index 0 is labelled 1.
            b.Tag = i
            b.Text = i + 1
            b.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
            b.Dock = DockStyle.Right
            b.Size = btnPaneNext.Size
            AddHandler b.Click, AddressOf btnPaneButton_Click
            pnPageButtons.Controls.Add(b)
        Next
    End Sub
    Private Sub btnPagePrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagePrev.Click
        CurrentImageIndex -= 1
        ShowImage()
    End Sub
    Private Sub btnPaneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CurrentImageIndex = Val(sender.tag & "")
        ShowImage()
    End Sub
    Private Sub btnPaneNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaneNext.Click
        CurrentImageIndex += 1
        ShowImage()
    End Sub
    Private Sub SetPageButtons()
        ' With three images, index 0 disables only Previous, index 2 disables only Next, and index
        ' 1 enables both; the current page's numbered button is disabled.
        If Me.Images.TecDocImagesCount > 1 Then
            If CurrentImageIndex = 0 Then
                '" -> zobrazuje se první strana"
                btnPagePrev.Enabled = False
                btnPaneNext.Enabled = True
            ElseIf CurrentImageIndex = Me.Images.TecDocImagesCount - 1 Then
                '" -> zobrazuje se poslední strana"
                btnPagePrev.Enabled = True
                btnPaneNext.Enabled = False
            ElseIf CurrentImageIndex > 0 And CurrentImageIndex < Me.Images.TecDocImagesCount - 1 Then
                btnPagePrev.Enabled = True
                btnPaneNext.Enabled = True
            End If
            Dim b As Control
            For Each b In pnPageButtons.Controls
                If Val(b.Tag & "") = CurrentImageIndex Then
                    b.Enabled = False
                Else
                    b.Enabled = True
                End If
            Next
        ElseIf Me.Images.TecDocImagesCount = 1 Then
            btnPagePrev.Enabled = False
            btnPaneNext.Enabled = False
            Dim b As Control
            For Each b In pnPageButtons.Controls
                b.Enabled = False
            Next
        Else
            ' With no images, no numbered buttons exist, so only the two arrow buttons need
            ' disabling.
            btnPagePrev.Enabled = False
            btnPaneNext.Enabled = False
        End If
    End Sub
End Class
