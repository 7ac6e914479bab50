' Saves and closes a dialog for editing one marketing action. It writes the form's text, dates,
' display flags and three optional pictures back to the SKLAD_Produkty_Akce row identified by iID.
' It also keeps the dependent display checkboxes enabled or cleared to match the selected action
' type. Saving happens inside the Closing handler: OK persists only after ValidateForm passes, and
' a failed save turns DialogResult into None so the close is cancelled. Closing with any other
' result removes the row and its items when the form was opened to add a new action. The three
' toolbar handlers load, shrink or clear the pictures that Ulozit later encodes as JPEG.
Imports System.ComponentModel
Imports System.IO
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Ixleza.Controls

Partial Public Class frmAkce
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Writes every editable field in one UPDATE against the row whose ID is iID. It is called only
    ''' from the Closing handler after validation. On any exception it reports the error and resets
    ''' DialogResult to None, which is the signal the Closing handler checks to keep the dialog
    ''' open.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            Dim value As String = ""
            ' SelectedIndex -1 means no page was chosen, so ID_Page is written as -1 instead of a
            ' page value.
            If cboPageLink.SelectedIndex <> -1 Then
                value = cboPageLink.SelectedItem.DataValue
            Else
                value = -1
            End If
            ' Checkbox flags are spliced in as 1 or 0, and DestUserType, ID_Page, OnlyOnStockID
            ' and iID are spliced in as values; text, dates and pictures go through parameters.
            ' The product-display radio maps as follows: index 0 gives tiles 1 and carousel 0,
            ' index 1 gives the reverse, and index -1 (set when chkShowProds is unchecked) writes
            ' 0 to both columns.
            cmd.CommandText = "UPDATE SKLAD_Produkty_Akce SET" & _
                        "			DisableMinProfit=" & IIf(chkDisableMinProfit.Checked, 1, 0) & " , " & _
                        "				DestUserType=" & cboTypCilovaSkupina.SelectedItem.DataValue & ", " & _
                        "				ActionPriceOnly=" & IIf(chkVzdyAkcniCena.Checked, 1, 0) & ", " & _
                        "				ShowCatalogPage=" & IIf(chkShow_Katalog.Checked, 1, 0) & ", " & _
                        "				ShowWelcomePage=" & IIf(chkShow_WelcomePage.Checked, 1, 0) & ", " & _
                        "				ShowLoginPage=" & IIf(chkShow_LoginPage.Checked, 1, 0) & ", " & _
                        "				ShowSliderContent=" & IIf(chkShow_SliderContent.Checked, 1, 0) & ", " & _
                        "				ShowAtRightBanners=" & IIf(chkShow_AtRightBanners.Checked, 1, 0) & ", " & _
                        "				DoNotShowRightSideIfMainPage=" & IIf(chkDoNotShowRightSideIfMainPage.Checked, 1, 0) & ", " & _
                        "				ShowProdsInTiles=" & IIf(rbShowProds.CheckedIndex = 0, 1, 0) & ", " & _
                        "				ShowProdsInCarousel=" & IIf(rbShowProds.CheckedIndex = 1, 1, 0) & ", " & _
                        "				Maloobchod=" & IIf(chkMaloobchod.Checked, 1, 0) & ", " & _
                        "				OnlyOnStock=" & IIf(chkDoVyprodani.Checked, 1, 0) & ", " & _
                        "				maloobchodurl=@maloobchodurl" & ", " & _
                        "				ID_Page=" & value & ", " & _
                        "				OnlyOnStockID=" & cboSklad.SelectedItem.DataValue & ", " & _
                        "Nazev = @nazev, Popis = @popis, Datum_Od = @datumOd, Datum_Do = @datumDo, Potvrdit_Odberatele = @PotvrditOdberatele, Potvrdit_Dodavatele = @PotvrditDodavatele, IDTyp = @IDTyp, IDInfoTyp = @IDInfoTyp, ShopCatalogueType = @ShopCatalogueType , " & _
                        " SliderImage = @SliderImage, SliderImageExt = @SliderImageExt ,BannerImage = @BannerImage, BannerImageExt = @BannerImageExt , BannerImageSmall= @BannerImageSmall ,BannerImageExtSmall= @BannerImageExtSmall WHERE ID=" & iID

            ' Every parameter named in the command text must be added here, or ExecuteNonQuery
            ' fails for the missing name.
            cmd.Parameters.Add("@maloobchodurl", SqlDbType.NVarChar)
            cmd.Parameters.Add("@nazev", SqlDbType.NVarChar)
            cmd.Parameters.Add("@popis", SqlDbType.NVarChar)
            cmd.Parameters.Add("@datumOd", SqlDbType.DateTime)
            cmd.Parameters.Add("@datumDo", SqlDbType.DateTime)
            cmd.Parameters.Add("@PotvrditOdberatele", SqlDbType.Int)
            cmd.Parameters.Add("@PotvrditDodavatele", SqlDbType.Int)
            cmd.Parameters.Add("@IDTyp", SqlDbType.Int)
            cmd.Parameters.Add("@IDInfoTyp", SqlDbType.Int)
            cmd.Parameters.Add("@ShopCatalogueType", SqlDbType.Int)
            cmd.Parameters.Add("@BannerImage", SqlDbType.Image)
            cmd.Parameters.Add("@BannerImageExt", SqlDbType.NChar)
            cmd.Parameters.Add("@BannerImageSmall", SqlDbType.Image)
            cmd.Parameters.Add("@BannerImageExtSmall", SqlDbType.NChar)
            cmd.Parameters.Add("@SliderImage", SqlDbType.Image)
            cmd.Parameters.Add("@SliderImageExt", SqlDbType.NChar)

            ' The click-through address is trimmed before saving; name and description are stored
            ' exactly as typed.
            cmd.Parameters("@maloobchodurl").Value = Trim(txtAdresaProkliku.Text)
            cmd.Parameters("@nazev").Value = TxtNazev.Text
            cmd.Parameters("@popis").Value = TxtPopis.Text
            cmd.Parameters("@datumOd").Value = DT_Od.Value
            cmd.Parameters("@datumDo").Value = DT_Do.Value
            ' The customer-confirmation checkbox is stored as 1 or 0; the supplier confirmation
            ' and IDInfoTyp are always written as 0 from this form.
            If ChkPotvritOdberatele.Checked Then
                cmd.Parameters("@PotvrditOdberatele").Value = 1
            Else
                cmd.Parameters("@PotvrditOdberatele").Value = 0
            End If
            cmd.Parameters("@PotvrditDodavatele").Value = 0
            cmd.Parameters("@IDTyp").Value = cboTypAkce.SelectedItem.DataValue
            cmd.Parameters("@IDInfoTyp").Value = 0
            ' The catalogue display location comes from its combo only when this licensing check
            ' passes; otherwise the column is written as -1.
            If Core.NETCore.Licencing.UI.IsOwnerDorvoniaTrading Then
                cmd.Parameters("@ShopCatalogueType").Value = cboDorvoniaZobrazeniKde.SelectedItem.DataValue
            Else
                cmd.Parameters("@ShopCatalogueType").Value = -1
            End If

            ' A missing picture is stored as DBNull, and the extension still comes from Tag.
            ' Concatenating Tag with "" turns Nothing into an empty string before Trim.
            If picbox_Image.Image Is Nothing Then
                cmd.Parameters("@BannerImage").Value = DBNull.Value
                cmd.Parameters("@BannerImageExt").Value = Trim(picbox_Image.Tag & "")
            Else

                Dim s As New MemoryStream
                ' The picture is always re-encoded as JPEG, whatever file type it was loaded from.
                ' The stored extension therefore records the source file's extension, not the
                ' encoding of the stored bytes.
                picbox_Image.Image.Save(s, Imaging.ImageFormat.Jpeg)
                cmd.Parameters("@BannerImage").Value = s.ToArray
                cmd.Parameters("@BannerImageExt").Value = Trim(picbox_Image.Tag & "")

            End If

            ' The small banner follows the same rule as the main banner: DBNull when empty, JPEG
            ' bytes otherwise.
            If picbox_smallimage.Image Is Nothing Then
                cmd.Parameters("@BannerImageSmall").Value = DBNull.Value
                cmd.Parameters("@BannerImageExtSmall").Value = Trim(picbox_smallimage.Tag & "")
            Else

                Dim s2 As New MemoryStream
                picbox_smallimage.Image.Save(s2, Imaging.ImageFormat.Jpeg)
                cmd.Parameters("@BannerImageSmall").Value = s2.ToArray
                cmd.Parameters("@BannerImageExtSmall").Value = Trim(picbox_smallimage.Tag & "")

            End If

            ' The slider picture follows the same rule, using the slider picture box and its Tag.
            If picbox_slider.Image Is Nothing Then
                cmd.Parameters("@SliderImage").Value = DBNull.Value
                cmd.Parameters("@SliderImageExt").Value = Trim(picbox_slider.Tag & "")
            Else
                Dim s3 As New MemoryStream
                picbox_slider.Image.Save(s3, Imaging.ImageFormat.Jpeg)
                cmd.Parameters("@SliderImage").Value = s3.ToArray
                cmd.Parameters("@SliderImageExt").Value = Trim(picbox_slider.Tag & "")
            End If


            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            ' None tells the Closing handler that the save failed, so the handler cancels the
            ' close and the user's edits stay on screen.
            Me.DialogResult = Windows.Forms.DialogResult.None
        Finally
            ' Runs after both success and failure, so the command is handed back to the shared
            ' database helper in every case.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub


    ''' <summary>
    ''' The only rule is a non-blank name; text made only of spaces counts as empty. On failure it
    ''' shows a localized message and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(TxtNazev.Text & "") = "" Then
            MsgboxTranslated(LocalizedString(819), , , TxtNazev.Focus())
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Only sets the result and closes; validation and saving run in the Closing handler, which can
    ''' still cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, so saving, validation and cleanup of a new record all happen here
    ''' rather than in the button handlers.
    ''' </summary>
    Private Sub FrmPrideleni_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    ' Ulozit sets DialogResult to None when its UPDATE throws, so this recheck
                    ' separates a completed save, which logs a user event, from a failed one.
                    If Me.DialogResult = DialogResult.OK Then
                        Core.NETCore.Events.UI.AddEvent(Core.NETCore.Events.Enums.Events.userACTION_OK_Akce_Produkty)
                    Else
                        ' Cancelling the close keeps the dialog open after a failed save.
                        e.Cancel = True
                    End If
                Else
                    ' Clearing the result as well as cancelling keeps the form open with a neutral
                    ' result after the validation message.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            ' Covers Cancel and any other non-OK result, including None.
            Case Else
                ' In add mode the action row already exists before the user confirms it, so
                ' abandoning the dialog deletes that row and its items.
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim Cmd As New Core.IxlezaSQLCommand
        Try
            ' Both DELETE statements run as one batch. The item rows are matched by ID_Akce and
            ' the header row by ID, both using iID.
            Cmd.CommandText = vbCrLf & _
                " DELETE FROM SKLAD_Produkty_Akce WHERE ID=" & iID & vbCrLf & _
                 " DELETE FROM SKLAD_Produkty_Akce_Polozky WHERE ID_Akce=" & iID
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Cmd)
        End Try

    End Sub

    Private Sub ChkVraceno_CheckedChanged(sender As System.Object, e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The window caption and caption description always follow the name. Enable states change only
    ''' once Loaded is set, so change events raised while the form is being filled do not alter
    ''' them. Action-type values other than -1, 1, 2 and 3 leave the current enable states as they
    ''' are.
    ''' </summary>
    Private Sub SetTlacitka()
        Me.Text = "Marketingová akce: " & TxtNazev.Text
        ICaptionEditForm1.Description = TxtNazev.Text
        If Loaded Then
            ' Type -1 disables all display options, and type 1 allows only the welcome, catalogue
            ' and login page options. Type 2 allows everything, and type 3 allows the page, slider
            ' and banner options but disables the description.
            Select Case CInt(cboTypAkce.SelectedItem.DataValue)
                Case -1
                    TxtPopis.Enabled = True
                    chkShow_WelcomePage.Enabled = False
                    chkShow_Katalog.Enabled = False
                    chkShow_LoginPage.Enabled = False
                    chkShowProds.Enabled = False
                    rbShowProds.Enabled = False
                    chkShow_SliderContent.Enabled = False
                    chkShow_AtRightBanners.Enabled = False
                    chkDoNotShowRightSideIfMainPage.Enabled = False
                Case 1
                    TxtPopis.Enabled = True
                    chkShow_WelcomePage.Enabled = True
                    chkShow_Katalog.Enabled = True
                    chkShow_LoginPage.Enabled = True
                    chkShowProds.Enabled = False
                    rbShowProds.Enabled = False
                    chkShow_SliderContent.Enabled = False
                    chkShow_AtRightBanners.Enabled = False
                    chkDoNotShowRightSideIfMainPage.Enabled = False
                Case 2
                    TxtPopis.Enabled = True
                    chkShow_WelcomePage.Enabled = True
                    chkShow_Katalog.Enabled = True
                    chkShow_LoginPage.Enabled = True
                    chkShowProds.Enabled = True
                    ' The radio stays enabled only while chkShowProds is checked, matching
                    ' chkShowProds_CheckedChanged.
                    If chkShowProds.Checked Then
                        rbShowProds.Enabled = True
                    Else
                        rbShowProds.Enabled = False
                    End If
                    chkShow_SliderContent.Enabled = True
                    chkShow_AtRightBanners.Enabled = True
                    ' chkDoNotShowRightSideIfMainPage is enabled only while
                    ' chkShow_AtRightBanners is checked.
                    chkDoNotShowRightSideIfMainPage.Enabled = chkShow_AtRightBanners.Checked
                Case 3
                    TxtPopis.Enabled = False
                    chkShow_WelcomePage.Enabled = True
                    chkShow_Katalog.Enabled = True
                    chkShow_LoginPage.Enabled = True
                    chkShowProds.Enabled = False
                    rbShowProds.Enabled = False
                    chkShow_SliderContent.Enabled = True
                    chkShow_AtRightBanners.Enabled = True
                    chkDoNotShowRightSideIfMainPage.Enabled = chkShow_AtRightBanners.Checked
            End Select

        End If


    End Sub

    Private Sub TxtNazev_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtNazev.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub TxtPopis_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtPopis.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub DT_Od_BeforeDropDown(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles DT_Od.BeforeDropDown
        SetTlacitka()
    End Sub

    Private Sub DT_Do_BeforeDropDown(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles DT_Do.BeforeDropDown
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Clears every display flag before recomputing enable states, so flags set under the previous
    ''' type are not saved with a type that disables them. Unchecking chkShowProds also fires its
    ''' own handler, which disables the radio and clears it.
    ''' </summary>
    Private Sub cboTypAkce_ValueChanged(sender As System.Object, e As System.EventArgs) Handles cboTypAkce.ValueChanged
        chkShow_WelcomePage.Checked = False
        chkShow_Katalog.Checked = False
        chkShow_LoginPage.Checked = False
        chkShowProds.Checked = False
        rbShowProds.CheckedIndex = -1
        chkShow_SliderContent.Checked = False
        chkShow_AtRightBanners.Checked = False
        chkDoNotShowRightSideIfMainPage.Checked = False
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Returns either the same image instance or a new bitmap; the caller decides whether to
    ''' dispose the original. A width or height of 0 means derive that side from the other while
    ''' keeping the aspect ratio.
    ''' </summary>
    Private Function ResizeImage(image As System.Drawing.Image, width As Integer, height As Integer, Optional NotToIncreaseSize As Boolean = False) As System.Drawing.Image
        If NotToIncreaseSize Then
            ' The check is per side, so the original is kept when either target side is at least
            ' as large as the image's. For a 1000 by 0 target, any image up to 1000 pixels wide is
            ' kept. For a 707 by 300 target, an image is resized only when it is wider than 707
            ' and taller than 300, and it is then drawn at exactly 707 by 300.
            If width >= image.Width Or height >= image.Height Then
                Return image
            End If
        End If
        ' For example, a 2000 by 1333 image with width 1000 gives 1000 * 1333 / 2000 = 666.5.
        ' Assigning that to an Integer rounds it to even, giving 666.
        If width = 0 Then
            width = (height * image.Width) / image.Height
        End If
        If height = 0 Then
            height = (width * image.Height) / image.Width
        End If


        ' Math.Max keeps the bitmap at least 1 pixel per side when a derived side rounds to 0. The
        ' 64-bit ARGB format cleared to transparent preserves alpha until the JPEG encoding in
        ' Ulozit drops it.
        Dim bmp As New System.Drawing.Bitmap(Math.Max(width, 1), Math.Max(height, 1), System.Drawing.Imaging.PixelFormat.Format64bppArgb)
        bmp.SetResolution(image.HorizontalResolution, image.VerticalResolution)

        Dim graphics As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
        graphics.Clear(Color.Transparent)
        graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        graphics.DrawImage(image, New Rectangle(0, 0, width, height), New Rectangle(0, 0, image.Width, image.Height), System.Drawing.GraphicsUnit.Pixel)
        ' Only the Graphics is disposed here; the returned bitmap now belongs to the caller.
        graphics.Dispose()
        Return bmp
    End Function
    ''' <summary>
    ''' Handles the main banner toolbar. Open loads a file and shrinks it to at most 1000 pixels
    ''' wide, and Delete clears the picture after confirmation.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Open"
                Dim openFileDialog As New OpenFileDialog()

                If openFileDialog.ShowDialog() = DialogResult.OK Then
                    ' Image.FromFile keeps the file locked for as long as the returned image is
                    ' alive.
                    Dim img = System.Drawing.Image.FromFile(openFileDialog.FileName)
                    picbox_Image.Image = ResizeImage(img, 1000, 0, True)
                    ' The original is disposed only when ResizeImage produced a new bitmap;
                    ' otherwise the picture box is now showing that same instance.
                    If picbox_Image.Image IsNot img Then img.Dispose()
                    ' Tag keeps the extension without its dot, so "Banner.PNG" becomes "PNG".
                    ' Ulozit stores this value as the picture's extension.
                    picbox_Image.Tag = New FileInfo(openFileDialog.FileName).Extension.ToString.Replace(".", "")

                End If

            Case "Delete"
                ' Clearing both the image and Tag makes the next save write DBNull and an empty
                ' extension.
                If MsgboxTranslated("Odstranit aktuální obrázek?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    picbox_Image.Image = Nothing
                    picbox_Image.Tag = ""
                End If
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Handles the small banner toolbar, with the same Open and Delete behaviour and the same
    ''' 1000-pixel width limit as the main banner.
    ''' </summary>
    Private Sub UltraToolbarsManager2_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Select Case e.Tool.Key
            Case "Open"
                Dim openFileDialog As New OpenFileDialog()

                If openFileDialog.ShowDialog() = DialogResult.OK Then
                    Dim img = System.Drawing.Image.FromFile(openFileDialog.FileName)
                    picbox_smallimage.Image = ResizeImage(img, 1000, 0, True)
                    If picbox_smallimage.Image IsNot img Then img.Dispose()
                    picbox_smallimage.Tag = New FileInfo(openFileDialog.FileName).Extension.ToString.Replace(".", "")

                End If

            Case "Delete"
                If MsgboxTranslated("Odstranit aktuální obrázek?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    picbox_smallimage.Image = Nothing
                    picbox_smallimage.Tag = ""
                End If
            Case Else
                Exit Sub
        End Select
    End Sub
    Private Sub UltraToolbarsManager3_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager3.ToolClick
        Select Case e.Tool.Key
            Case "Open"
                Dim openFileDialog As New OpenFileDialog()

                If openFileDialog.ShowDialog() = DialogResult.OK Then
                    Dim img = System.Drawing.Image.FromFile(openFileDialog.FileName)
                    ' Slider pictures target 707 by 300, so an image larger than that on both
                    ' sides is stretched to exactly that size.
                    picbox_slider.Image = ResizeImage(img, 707, 300, True)
                    If picbox_slider.Image IsNot img Then img.Dispose()
                    picbox_slider.Tag = New FileInfo(openFileDialog.FileName).Extension.ToString.Replace(".", "")

                End If

            Case "Delete"
                If MsgboxTranslated("Odstranit aktuální obrázek?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    picbox_slider.Image = Nothing
                    picbox_slider.Tag = ""
                End If
            Case Else
                Exit Sub
        End Select
    End Sub
    Private Sub btnHTML_Click(sender As System.Object, e As System.EventArgs) Handles btnHTML.Click
        ' Passes iID so the HTML editor works on the same action row; the call blocks until that
        ' dialog closes.
        Dim frmAkceHTML As New frmAkceHTML(iID)
        frmAkceHTML.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checking defaults the layout to tiles (index 0). Unchecking clears the index, so Ulozit
    ''' saves both the tiles and carousel flags as 0.
    ''' </summary>
    Private Sub chkShowProds_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowProds.CheckedChanged
        If chkShowProds.Checked Then
            rbShowProds.Enabled = True
            rbShowProds.CheckedIndex = 0
        Else
            rbShowProds.Enabled = False
            rbShowProds.CheckedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Gives the same dependency that SetTlacitka applies for types 2 and 3, but updates
    ''' immediately whenever the banner checkbox changes.
    ''' </summary>
    Private Sub chkShow_AtRightBanners_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShow_AtRightBanners.CheckedChanged
        If chkShow_AtRightBanners.Checked Then
            chkDoNotShowRightSideIfMainPage.Enabled = True
        Else
            chkDoNotShowRightSideIfMainPage.Enabled = False
        End If
    End Sub
End Class
