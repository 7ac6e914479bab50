' Loads one promotion record, chosen by iID, from SKLAD_Produkty_Akce into the form's controls.
' Nacist reads the main row, turns flag columns into check boxes and passes stored codes to the
' FillCombo helpers, which rebuild each list and select the matching item. It then has each child
' item control load its own data for the same ID. It reads the three images in separate queries on
' the same command, and only then sets Loaded and calls SetTlacitka.
Imports Ixleza
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Core.NETCore.Warehouse.UI

Partial Public Class frmAkce
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Rebuilds the display-location list. A value above -1 selects the item with that data value.
    ''' If nothing matches, no index is set here. Any other value selects the first entry, -1,
    ''' meaning all shops.
    ''' </summary>
    Private Sub FillComboZobrazeniKde(SelectedValue As Integer)
        cboDorvoniaZobrazeniKde.Items.Clear()
        cboDorvoniaZobrazeniKde.Items.Add(-1, "Na všech internetových obchodech")
        cboDorvoniaZobrazeniKde.Items.Add(1, "Eshop - shop1.example")
        cboDorvoniaZobrazeniKde.Items.Add(2, "Eshop - shop2.example")
        If SelectedValue > -1 Then
            For i As Integer = 0 To cboDorvoniaZobrazeniKde.Items.Count - 1
                If cboDorvoniaZobrazeniKde.Items(i).DataValue = SelectedValue Then
                    cboDorvoniaZobrazeniKde.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Else
            cboDorvoniaZobrazeniKde.SelectedIndex = 0
        End If
    End Sub

    Private Sub FillComboTypAkce(SelectedValue As Integer)
        cboTypAkce.Items.Clear()
        ' Stored type 4 has no entry of its own, so it is shown as type 1. For example, IDTyp 4
        ' selects the "Novinka" item.
        If SelectedValue = 4 Then SelectedValue = 1

        cboTypAkce.Items.Add(CInt(-1), "<není nastaveno>")
        cboTypAkce.Items.Add(CInt(1), "Novinka (informace o novinkách v nabídce)")
        cboTypAkce.Items.Add(CInt(2), "Cenová akce (zvýhodněné ceny na vybrané položky)")
        cboTypAkce.Items.Add(CInt(3), "Banner (leták bez položek)")
        ' -1 and any value below it select index 0, the "<není nastaveno>" placeholder. A value
        ' with no matching item leaves the selection unset.
        If SelectedValue > -1 Then
            For i As Integer = 0 To cboTypAkce.Items.Count - 1
                If cboTypAkce.Items(i).DataValue = SelectedValue Then
                    cboTypAkce.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Else
            cboTypAkce.SelectedIndex = 0
        End If
    End Sub

    Private Sub FillComboCilovaSkupina(SelectedValue As Integer)
        cboTypCilovaSkupina.Items.Clear()
        cboTypCilovaSkupina.Items.Add(InterfaceDefinition.RALMETECNews.NewsItemUserType.Everybody, "Všichni uživatelé")
        cboTypCilovaSkupina.Items.Add(InterfaceDefinition.RALMETECNews.NewsItemUserType.RegisteredOnly, "Pouze registrovaní uživatelé")
        cboTypCilovaSkupina.Items.Add(InterfaceDefinition.RALMETECNews.NewsItemUserType.NotRegisteredOnly, "Pouze neregistrovaní uživatelé")
        ' Unlike the other two lists, a value with no matching item also falls back to index 0,
        ' the "everybody" entry.
        If SelectedValue > -1 Then
            For i As Integer = 0 To cboTypCilovaSkupina.Items.Count - 1
                If cboTypCilovaSkupina.Items(i).DataValue = SelectedValue Then
                    cboTypCilovaSkupina.SelectedIndex = i
                    Exit Sub
                End If
            Next
            cboTypCilovaSkupina.SelectedIndex = 0
        Else
            cboTypCilovaSkupina.SelectedIndex = 0
        End If
    End Sub

    Public Sub Nacist()
        Dim Prikaz As New SqlCommand
        Dim dataReader As SqlClient.SqlDataReader = Nothing
        Prikaz.Connection = Core.NETCore.Database.Connection
        Try
            ' A single row is expected for iID. If no row is found, the controls keep their
            ' current values, but the child controls and images below still load.
            Prikaz.CommandText = "SELECT * from SKLAD_Produkty_Akce WHERE ID= " & iID
            dataReader = Prikaz.ExecuteReader
            If dataReader.Read() Then
                TxtNazev.Text = Trim(dataReader("Nazev") & "")
                TxtPopis.Text = Trim(dataReader("Popis") & "")
                DT_Od.Value = dataReader("Datum_Od")
                DT_Do.Value = dataReader("Datum_Do")
                ' Appending "" turns a DBNull column into an empty string, and Val of that is 0. A
                ' null flag therefore always reads as unchecked.
                If Val(dataReader("Potvrdit_Odberatele") & "") = 1 Then
                    ChkPotvritOdberatele.Checked = True
                Else
                    ChkPotvritOdberatele.Checked = False
                End If
                If Val(dataReader("ActionPriceOnly") & "") = 1 Then
                    chkVzdyAkcniCena.Checked = True
                Else
                    chkVzdyAkcniCena.Checked = False
                End If

                chkDisableMinProfit.Checked = IIf(Val(dataReader("DisableMinProfit") & "") = 1, True, False)

                FillComboTypAkce(CInt(Val(dataReader("IDTyp") & "")))
                FillComboCilovaSkupina(CInt(Val(dataReader("DestUserType") & "")))
                ' A ShopCatalogueType of 0, null or below is passed as -1, which selects "all
                ' shops". For example, 2 selects the second shop item.
                If Val(dataReader("ShopCatalogueType") & "") > 0 Then FillComboZobrazeniKde(CInt(Val(dataReader("ShopCatalogueType") & ""))) Else FillComboZobrazeniKde(-1)
                FillComboProklik(CInt(Val(dataReader("ID_Page") & "")))
                ' The image extensions are stored in the Tag properties first. When an image is
                ' loaded below, the Tag is set again from the image query.
                picbox_Image.Tag = Trim(dataReader("BannerImageExt") & "")
                picbox_smallimage.Tag = Trim(dataReader("BannerImageExtSmall") & "")

                chkShow_WelcomePage.Checked = IIf(Val(dataReader("ShowWelcomePage") & "") = 1, True, False)
                chkShow_LoginPage.Checked = IIf(Val(dataReader("ShowLoginPage") & "") = 1, True, False)
                chkShow_Katalog.Checked = IIf(Val(dataReader("ShowCatalogPage") & "") = 1, True, False)
                chkShow_SliderContent.Checked = IIf(Val(dataReader("ShowSliderContent") & "") = 1, True, False)
                chkShow_AtRightBanners.Checked = IIf(Val(dataReader("ShowAtRightBanners") & "") = 1, True, False)

                chkDoNotShowRightSideIfMainPage.Checked = IIf(Val(dataReader("DoNotShowRightSideIfMainPage") & "") = 1, True, False)
                chkMaloobchod.Checked = IIf(Val(dataReader("Maloobchod") & "") = 1, True, False)
                ' Tiles take precedence over carousel when both flags are 1. If neither flag is 1,
                ' neither chkShowProds nor rbShowProds is changed.
                If Val(dataReader("ShowProdsInTiles") & "") = 1 Then
                    chkShowProds.Checked = True
                    rbShowProds.CheckedIndex = 0
                ElseIf Val(dataReader("ShowProdsInCarousel") & "") = 1 Then
                    chkShowProds.Checked = True
                    rbShowProds.CheckedIndex = 1
                End If
                txtAdresaProkliku.Text = dataReader("maloobchodurl") & ""

                ' Fills the warehouse list with the main warehouses only, plus a null entry, and
                ' preselects OnlyOnStockID. A null ID becomes 0 through Val.
                Core.NETCore.Warehouse.UI.SeznamSkladu(cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = CInt(Val(dataReader("OnlyOnStockID") & "")), .NullValue = True, .NullText = "<není nastaven sklad>", .JenHlavni = True})

                chkDoVyprodani.Checked = IIf(Val(dataReader("OnlyOnStock") & "") = 1, True, False)
            End If

            ' The reader must be closed before the same command runs another query, and before the
            ' child controls load.
            dataReader.Close()
            CenoveAkcePolozky1.Nacist(iID)
            CenoveAkcePolozkyZaBodyKarty1.Nacist(iID)
            CenoveAkcePolozkyZaBodySkupiny1.Nacist(iID)
            CtlSPECPolozky1.Nacist(iID)

            ' The display-location label and list are shown only when the licence owner check is
            ' true.
            If (Core.NETCore.Licencing.UI.IsOwnerDorvoniaTrading = True) Then
                lblDorvoniaZobrazit.Visible = True
                cboDorvoniaZobrazeniKde.Visible = True
            Else
                lblDorvoniaZobrazit.Visible = False
                cboDorvoniaZobrazeniKde.Visible = False
            End If
            Prikaz.CommandText = "Select BannerImage , BannerImageExt  from SKLAD_Produkty_Akce WHERE ID=" & iID
            dataReader = Prikaz.ExecuteReader
            ' AndAlso reads the column only when a row exists. A null image leaves the picture box
            ' and its Tag as they were.
            If dataReader.Read AndAlso dataReader("BannerImage") IsNot DBNull.Value Then
                Dim bytes1 As Byte() = CType(dataReader("BannerImage"), Byte())
                ' The stored bytes are turned into a stream through
                ' Core.Utils.UtilsIO.ByteToStream, and the image is decoded from that stream.
                picbox_Image.Image = Image.FromStream(Core.Utils.UtilsIO.ByteToStream(bytes1))
                picbox_Image.Tag = dataReader("BannerImageExt")
            End If
            dataReader.Close()
            ' The small banner follows the same pattern as the large one, using its own image and
            ' extension columns.
            Prikaz.CommandText = "Select BannerImageSmall, BannerImageExtSmall from SKLAD_Produkty_Akce WHERE ID=" & iID
            dataReader = Prikaz.ExecuteReader
            If dataReader.Read AndAlso dataReader("BannerImageSmall") IsNot DBNull.Value Then
                Dim bytes2 As Byte() = CType(dataReader("BannerImageSmall"), Byte())
                picbox_smallimage.Image = Image.FromStream(Core.Utils.UtilsIO.ByteToStream(bytes2))
                picbox_smallimage.Tag = dataReader("BannerImageExtSmall")
            End If
            dataReader.Close()

            ' This last reader is not closed inside the Try block. The Finally block disposes of
            ' it together with the command.
            Prikaz.CommandText = "Select SliderImage,SliderImageExt from SKLAD_Produkty_Akce WHERE ID=" & iID
            dataReader = Prikaz.ExecuteReader
            If dataReader.Read AndAlso dataReader("SliderImage") IsNot DBNull.Value Then
                Dim bytes3 As Byte() = CType(dataReader("SliderImage"), Byte())
                picbox_slider.Image = Image.FromStream(Core.Utils.UtilsIO.ByteToStream(bytes3))
                picbox_slider.Tag = dataReader("SliderImageExt")
            End If
            ' Loaded is set only after every field, child control and image has been filled. If an
            ' exception occurs, it is never reached.
            Loaded = True
            SetTlacitka()
        Catch ex As Exception
            ' Any failure during loading is passed to the shared error handler along with the
            ' current method. The form keeps whatever was already filled.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dataReader, Prikaz)
        End Try
    End Sub
End Class
