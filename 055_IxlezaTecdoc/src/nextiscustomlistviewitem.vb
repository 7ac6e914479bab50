' Shows one catalog item as a list row: its number, brand and name, technical parameters, a TecDoc
' thumbnail and, only when the item's CatalogItem is valid, stock levels, prices and the system
' buttons. The constructor fills every label and sets visibility once, then stores the item in
' iItem, which all the click handlers read later. Collapse and Expand show or hide the three
' detail panels and set the minimum height, and the constructor calls exactly one of them. The
' thumbnail is fetched from the TecDoc web service synchronously inside the constructor.
Imports Core.NETCore.Manager
Imports InterfaceDefinition.RALMETEC
Imports Core.NETCore.Catalogs.Tecdoc.TecDocInterface
Imports Ixleza.Tecdoc.Convertor

Public Class nextiscustomlistviewitem
    ''' <summary>
    ''' Set once in the constructor. Every handler below reads it and assumes it is not Nothing.
    ''' </summary>
    Dim iItem As InterfaceDefinition.RALMETEC.WebCatalogItem


    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManager.Click
        ' btnManager is visible only for valid items, so IDSkupina is only used here when
        ' CatalogItem.Valid was True.
        Manager.GetInterface.AddItemByGroup(iItem.CatalogItem.IDSkupina)
    End Sub

    Public Sub Collapse()
        pnDetail1.Visible = False
        pnDetail2.Visible = False
        pnDetail3.Visible = False

        ' A zero minimum lets the row shrink to the content left after the detail panels are
        ' hidden.
        Me.MinimumSize = New System.Drawing.Size(0, 0)
    End Sub
    Public Sub Expand()
        pnDetail1.Visible = True
        pnDetail2.Visible = True
        pnDetail3.Visible = True
        ' Unlike the constructor, this height does not add ItemSpace.
        Me.MinimumSize = New System.Drawing.Size(0, 122)
    End Sub

    Public Sub New(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem, ByVal ItemSpace As Integer, ByVal Expanded As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Each text is chosen through its own source priority list from the default configuration.
        lblKodPolozky.Text = Item.Number(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNumbers)
        lblZnackaPolozky.Text = Item.Brand(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityBrands)
        lblNazevPolozky.Text = Item.Name(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNames)

        ' Add any initialization after the InitializeComponent() call.
        lblSpacer.Height = ItemSpace

        ' This value never lasts, because Expanded is either False or True and both Collapse and
        ' Expand replace MinimumSize.
        Me.MinimumSize = New System.Drawing.Size(0, 122 + ItemSpace)
        iItem = Item

        If Expanded = False Then
            Me.Collapse()
        ElseIf Expanded = True Then
            Me.Expand()
        End If


        'Button na načtení do Systému
        If Item.CatalogItem.Valid = True Then
            ' These three controls always share one visibility, tied to whether the item exists in
            ' the system.
            btnManager.Visible = True
            lblInSystem.Visible = True
            btnKarta.Visible = True
        Else
            btnManager.Visible = False
            lblInSystem.Visible = False
            btnKarta.Visible = False
        End If


        'Načtení technických informací
        For i = 1 To Item.TechnicalInformations.Count
            ' TechnicalInformations is read from index 1 through Count. An empty collection adds
            ' no rows.
            Dim TechParam As New nextislistviewitemtechparam(Item.TechnicalInformations.Item(i).Name, Item.TechnicalInformations.Item(i).Value, Item.TechnicalInformations.Item(i).Unit)
            TechParam.Dock = DockStyle.Top
            pnDetail2.Controls.Add(TechParam)
            ' With DockStyle.Top, the control at the front of the z-order docks last. Bringing
            ' each new row to the front keeps the rows top-to-bottom in collection order.
            TechParam.BringToFront()
        Next

        If Item.CatalogItem.Valid = True Then

            ' "#0" prints at least one digit, so a stock of 0 shows as "0 Ks".
            lblStavSkladu.Text = Format(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice, "#0") & " Ks"
            ' Only a positive quantity gets the available icon. Zero or negative gets the
            ' not-available icon.
            If Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0 Then
                lblStavSkladu.Appearance.Image = My.Resources.avail
            Else
                lblStavSkladu.Appearance.Image = My.Resources.notavail
            End If

            lblStavSkladuDodavatel.Text = Format(Item.CatalogItem.StavySkladu.Sklad_Dodavatel_Dispozice, "#0") & " Ks"
            If Item.CatalogItem.StavySkladu.Sklad_Dodavatel_Dispozice > 0 Then
                lblStavSkladuDodavatel.Appearance.Image = My.Resources.avail
            Else
                lblStavSkladuDodavatel.Appearance.Image = My.Resources.notavail
            End If

            ' The counter price and the selling price are both printed with two decimal places and
            ' a Kč suffix.
            lblCenaMJ.Text = Format(Item.CatalogItemDetail.Cena.CenaPultova, "# ### ##0.00") & " Kč"
            lblCenaMJPoSleve.Text = Format(Item.CatalogItemDetail.Cena.CenaProdejni, "# ### ##0.00") & " Kč"
        Else
            ' For items that are not in the system, the stock, price and system-info labels are
            ' hidden instead of left empty.
            lblStavSkladu.Visible = False
            lblStavSkladuDodavatel.Visible = False
            lblCenaMJ.Visible = False
            lblCenaMJPoSleve.Visible = False
            lblSysInfo_1.Visible = False
            lblSysInfo_2.Visible = False
            lblSysInfo_3.Visible = False
            lblSysInfo_4.Visible = False
        End If


        If iItem.TechnicalInformations.TecDocHasPartList = True Then
            btnTail.Visible = True
        Else
            btnTail.Visible = False
        End If

        If iItem.TechnicalInformations.TecDocHasCsGraphics = True Then
            btnTailView.Visible = True
            btnTailViewSpace.Visible = True
        Else
            btnTailView.Visible = False
            btnTailViewSpace.Visible = False
        End If

        '--- zobrazení obrázku
        Init_catalogitem_imagethumbnail_tecdoc()
    End Sub

    Private Sub Init_catalogitem_imagethumbnail_tecdoc()
        ' -1 means there is no image document, so the thumbnail keeps whatever image it already
        ' has.
        If iItem.TechnicalInformations.TecDocImageDocumentID = -1 Then
            Return
        End If

        Try

            Dim request As New Core.TecDocProxy.ArticleDocumentsByDocIdRequest
            Dim response As New Core.TecDocProxy.ArticleDocumentsByDocIdResponse
            request.provider = CInt(Core.Setting.SettingForTecDoc.Provider)

            ' Asks the service for the thumbnail rather than the full document.
            request.thumbFlag = True
            request.docId = CStr(iItem.TechnicalInformations.TecDocImageDocumentID)
            response = TecDoc.TecDocWebService.getArticleDocumentsByDocId(request)

            Dim MemorySream As New System.IO.MemoryStream
            Dim binwriter As New System.IO.BinaryWriter(MemorySream)

            ' Only the first returned document is used. An empty array or a missing data member
            ' throws and is caught below.
            binwriter.Write(response.data.array(0).docData)
            Dim DataBin As Byte() = response.data.array(0).docData
            MemorySream.Read(DataBin, 0, DataBin.Length)
            ' The write leaves the position at the end of the stream. Rewinding lets
            ' Image.FromStream read the bytes from the start.
            MemorySream.Position = 0

            Dim bmp As System.Drawing.Image
            bmp = System.Drawing.Image.FromStream(MemorySream)

            imgThumb.Image = bmp


            binwriter.Close()

        Catch
            ' Any failure, whether from the service call, an empty response or undecodable bytes,
            ' shows the no-image placeholder.
            imgThumb.Image = My.Resources.b_noimage
        End Try

    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        ' Passes -1 instead of a TecDocDetailSection member, unlike the other detail buttons.
        Dim DetailFrm As New frmTecDocDetail(iItem, -1)
        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(DetailFrm)
    End Sub

    Private Sub btnReplacing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplacing.Click
        Dim DetailFrm As New frmTecDocDetail(iItem, Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.Replacing)
        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(DetailFrm)
    End Sub

    Private Sub btnTail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnTail.LinkClicked
        Dim DetailFrm As New frmTecDocDetail(iItem, Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.Tail)
        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(DetailFrm)
    End Sub

    Private Sub btnTailView_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnTailView.LinkClicked
        Dim DetailFrm As New frmTecDocDetail(iItem, Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.TailView)
        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(DetailFrm)
    End Sub

    Private Sub btnKarta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKarta.Click
        ' Opens the card for the item's group. The button is visible only for valid items.
        Core.NETCore.Produkty.Skupina.GetNew.Open(iItem.CatalogItem.IDSkupina)
    End Sub

    Private Sub btnClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClipboard.Click
        Try
            ' The True argument keeps the copied number on the clipboard after the application
            ' exits. Clipboard failures go to the shared error handler.
            Clipboard.SetDataObject(lblKodPolozky.Text, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
End Class
