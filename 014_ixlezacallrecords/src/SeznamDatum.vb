' Lists recorded phone calls filtered by a date range and text search, and lets the user play,
' export or email the selected recordings. The constructor registers search and date columns on
' the caption control and loads once. Nacist builds the SQL, lets the caption control add its
' filters and row limit, and hands the query to the grid. Selection changes and each completed
' query build refresh the toolbar buttons through SetTlacitka. Play, Export and SendEmail each
' gather the selected rows into a PhoneRecordInfoCollection and pass it to the player dialog, the
' Exporter or the email form.
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Hardware
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports Core.NETCore.UI

Public Class SeznamDatum

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddSearchColumn("Partner", "Nazev")
        IxlezaCaption1.AddSearchColumn("Název souboru", "Filename")
        IxlezaCaption1.AddSearchColumn("Číslo volaného", "CisloVolaneho")
        IxlezaCaption1.AddSearchColumn("Číslo volajícího", "CisloVolajiciho")
        IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka")

        ' Registers Datum as the column the date range filters, so SQL_GetDateQry in Nacist has a
        ' column to restrict.
        IxlezaCaption1.AddDateColumn("Datum", "Datum")
        IxlezaCaption1.GridLayout.HiddenColumns = "ID;ID_Kontakt"
        ' Both bounds start at the current moment and both are checked, so the first load is
        ' limited to the range the caption control derives from today.
        IxlezaCaption1.DateFrom = Now
        IxlezaCaption1.DateTo = Now
        IxlezaCaption1.DateFromChecked = True
        IxlezaCaption1.DateToChecked = True

        ' Loads immediately, so the form opens already filled for the default range.
        Nacist()
    End Sub

    Sub Nacist()
        ' Pumping messages before and after setting the wait cursor lets it appear on this control
        ' and on the main form before the query work begins.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim Qry As String
        Try

            ' Direction labels depend on the exchange type. For the two IxlezaSkills interfaces,
            ' Smer = 1 means incoming; for every other type, Smer = 1 means outgoing. A NULL Smer
            ' counts as 0 in both cases.
            Select Case Setting.SettingForPBX.UsedPBXInterfaceType
                Case Core.NETCore.Hardware.PBX.PBXInterfaceType.TapiIxlezaSkills, Core.NETCore.Hardware.PBX.PBXInterfaceType.VoipIxlezaSkills

                    Qry = " SELECT      dbo.PHONE_CallsRecords.ID,            dbo.PHONE_CallsRecords.Datum, " & _
                                           " dbo.PHONE_CallsRecords.IDKontakt,            dbo.PHONE_CallsRecords.FileName,            dbo.PHONE_CallsRecords.CisloVolaneho,            dbo.PHONE_CallsRecords.CisloVolajiciho, " & _
                                           "    V_Kontakty_Nazev.Nazev as Nazev,            CASE WHEN ISNULL(Smer,0)=1 THEN 'Příchozí' ELSE 'Odchozí' END as SmerHovoru,            dbo.PHONE_CallsRecords.Poznamka FROM       PHONE_CallsRecords with (nolock) LEFT JOIN V_KONTAKTY_NAZEV with (nolock) ON dbo.PHONE_CallsRecords.IDKontakt=V_KONTAKTY_NAZEV.ID "
                Case Else
                    Qry = " SELECT      dbo.PHONE_CallsRecords.ID,            dbo.PHONE_CallsRecords.Datum, " & _
                                           " dbo.PHONE_CallsRecords.IDKontakt,            dbo.PHONE_CallsRecords.FileName,            dbo.PHONE_CallsRecords.CisloVolaneho,            dbo.PHONE_CallsRecords.CisloVolajiciho, " & _
                                           "    V_Kontakty_Nazev.Nazev as Nazev,            CASE WHEN ISNULL(Smer,0)=1 THEN 'Odchozí' ELSE 'Příchozí' END as SmerHovoru,            dbo.PHONE_CallsRecords.Poznamka FROM       PHONE_CallsRecords with (nolock) LEFT JOIN V_KONTAKTY_NAZEV with (nolock) ON dbo.PHONE_CallsRecords.IDKontakt=V_KONTAKTY_NAZEV.ID "

            End Select


            ' Each helper takes the statement built so far and returns it extended with the
            ' caption control's date filter, text filter and row limit, in that order.
            Qry = IxlezaCaption1.SQL_GetDateQry(Qry)
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)
            Qry = IxlezaCaption1.SQL_GetTOPQry(Qry)

            ' The finished statement is wrapped as a derived table so the final sort by descending
            ' ID applies to whatever the helpers produced, putting the newest records first.
            Qry = "SELECT * from (" & Qry & ") DTBLORDER ORDER BY ID Desc "

            grd.LoadDataAsync(Qry, True, Me.ParentForm)

            SetTlacitka()
        Catch ex As Exception
            ' The error is reported here, and because the cursor reset follows the Try block, the
            ' wait cursor is cleared even when building or loading fails.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub grd_AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
    End Sub

    Private Sub Play()
        Dim i As Integer
        Dim zaznamy As New PhoneRecordInfoCollection
        Dim zaznamInfo As PhoneRecordInfo
        i = 0
        ' Only selected rows are collected; with no selection the collection stays empty.
        For i = 0 To grd.Selected.Rows.Count - 1

            ' Appending "" turns a missing cell value into an empty string before trimming. A
            ' value such as "c:\rec\a.wav" gives FileName "A.WAV" and FullFileName "C:\REC\A.WAV".
            zaznamInfo.FileName = System.IO.Path.GetFileName(Trim(grd.Selected.Rows(i).Cells("Filename").Value & "")).ToUpper
            zaznamInfo.FullFileName = Trim(grd.Selected.Rows(i).Cells("Filename").Value & "").ToUpper
            zaznamInfo.Jmeno = Trim(grd.Selected.Rows(i).Cells("Nazev").Value & "").ToUpper
            ' Val reads the leading number of the text, so an empty ID cell yields 0.
            zaznamInfo.IDZaznamu = Val(grd.Selected.Rows(i).Cells("ID").Value & "")
            zaznamy.Add(zaznamInfo)

        Next
        ' The player is shown modally and disposed once it closes.
        Dim prehravac As New SoundPlayer(zaznamy)
        prehravac.ShowDialog()
        prehravac.Dispose()

        ' The list is reloaded with the current filter after the player dialog closes.
        Me.Nacist()
    End Sub

    Private Sub Export()
        Dim i As Integer
        Dim zaznamy As New PhoneRecordInfoCollection
        Dim zaznamInfo As PhoneRecordInfo
        i = 0
        For i = 0 To grd.Selected.Rows.Count - 1

            zaznamInfo.FileName = System.IO.Path.GetFileName(Trim(grd.Selected.Rows(i).Cells("Filename").Value & "")).ToUpper
            zaznamInfo.FullFileName = Trim(grd.Selected.Rows(i).Cells("Filename").Value & "").ToUpper
            zaznamInfo.Jmeno = Trim(grd.Selected.Rows(i).Cells("Nazev").Value & "").ToUpper
            zaznamInfo.IDZaznamu = Val(grd.Selected.Rows(i).Cells("ID").Value & "")
            zaznamy.Add(zaznamInfo)

        Next
        ' Unlike Play, export runs without a dialog here and the list is not reloaded afterwards.
        Dim prehravac As New Exporter(zaznamy)
        prehravac.Export()


    End Sub

    Private Sub SendEmail()
        Dim i As Integer
        Dim zaznamy As New PhoneRecordInfoCollection
        Dim zaznamInfo As PhoneRecordInfo
        i = 0
        For i = 0 To grd.Selected.Rows.Count - 1

            zaznamInfo.FileName = System.IO.Path.GetFileName(Trim(grd.Selected.Rows(i).Cells("Filename").Value & "")).ToUpper
            zaznamInfo.FullFileName = Trim(grd.Selected.Rows(i).Cells("Filename").Value & "").ToUpper
            zaznamInfo.Jmeno = Trim(grd.Selected.Rows(i).Cells("Nazev").Value & "").ToUpper
            zaznamInfo.IDZaznamu = Val(grd.Selected.Rows(i).Cells("ID").Value & "")
            zaznamy.Add(zaznamInfo)

        Next
        Dim form As New FrmSendEmail

        ' Sending happens only when the form returns OK; cancelling discards the collected rows.
        If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim exp As New Exporter(zaznamy)
            exp.SendbyEmail(form.MailTo, form.MailSubject, form.MailText)
        End If
        form.Dispose()


    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout

        ' Clicking selects whole rows and extended selection allows several, which is what Play
        ' and Export iterate over.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("IDKontakt").Hidden = True
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm:ss"


        ' Headers can be split over two lines because ColHeaderLines is 2 for this band.
        e.Layout.Bands(0).Columns("CisloVolaneho").Header.Caption = Translator.LocalizedString(20) & vbCrLf & Translator.LocalizedString(21)
        e.Layout.Bands(0).Columns("CisloVolajiciho").Header.Caption = Translator.LocalizedString(22) & vbCrLf & Translator.LocalizedString(23)
        e.Layout.Bands(0).Columns("Filename").Header.Caption = Translator.LocalizedString(24) & vbCrLf & Translator.LocalizedString(25)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(26)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(27)
        e.Layout.Bands(0).Columns("SmerHovoru").Header.Caption = Translator.LocalizedString(28)


        ' Sets the default order: direction, date, partner, caller number, called number, then
        ' file name.
        e.Layout.Bands(0).Columns("CisloVolaneho").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("CisloVolajiciho").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Filename").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("SmerHovoru").Header.VisiblePosition = 1

        e.Layout.Bands(0).Columns("SmerHovoru").Width = 100
        e.Layout.Bands(0).Columns("Datum").Width = 150
        e.Layout.Bands(0).Columns("Nazev").Width = 200
        e.Layout.Bands(0).Columns("Filename").Width = 300

        ' The saved layout is loaded last, after all defaults above are in place.
        IxlezaCaption1.GridLayout.LoadVzhled(grd, "CALLRECORDS_SEZNAMDLEDATUMU_AX45678991")

    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Editing a row in the grid plays the selected recordings instead of opening an editor.
    ''' </summary>
    Private Sub grd_OnEdit() Handles grd.OnEdit
        Play()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "play"
                Play()

            Case "Refresh"
                Nacist()

            Case "Export"
                ' The user must confirm exporting the selected call recordings to disk before
                ' Export runs.
                If Ixleza.Controls.UI.MsgboxTranslated("Přejete si exportovat vybrané záznamy hovorů na disk ?", MsgBoxStyle.YesNo, "Export", "") = MsgBoxResult.Yes Then
                    Export()
                End If


            Case "Email"

                ' Email needs exactly one selected row; the message explains that, because of the
                ' size of audio recordings, only one can be sent by email.
                If grd.Selected.Rows.Count = 1 Then
                    SendEmail()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Z důvodu velikosti audio nahrávek je emailem umožněno odeslat pouze jednu audio nahrávku. Vyberte pouze jeden záznam.", MsgBoxStyle.Information, Nothing, "")
                End If

        End Select


    End Sub

    Private Sub SetTlacitka()
        Try
            ' The three record actions are enabled only while at least one row is selected.
            If grd.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Play").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Email").SharedProps.Enabled = False

            Else
                UltraToolbarsManager1.Tools("Play").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Email").SharedProps.Enabled = True

            End If
        Catch

        End Try

    End Sub

End Class
