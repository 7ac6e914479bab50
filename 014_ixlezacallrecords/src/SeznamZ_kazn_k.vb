' Shows the recorded phone calls of one contact in a grid and lets the user play, export or e-mail
' the selected recordings. Nacist builds the SQL for the current contact, passes it through the
' caption control's date, text and TOP filters, and loads it into the grid asynchronously. The
' contact selector's change event, the caption's search and the toolbar's Refresh all run Nacist
' again, but only after it has been called once. Play, Export and SendEmail each turn the selected
' rows into a PhoneRecordInfoCollection and hand it to the player, exporter or e-mail form.
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.Setting
Imports Core.NETCore.Hardware.PBX

Public Class SeznamZákazník

    ''' <summary>
    ''' Set by the first Nacist call. Until then, contact changes and searches do not load anything,
    ''' so the first load must come from an outside call to the public Nacist.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Registers the searchable columns as caption and column-name pairs, and the Datum date
    ''' column. Both date bounds start at the current moment and are switched on before any load.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.IxlezaCaption1.AddSearchColumn("Partner", "Nazev")
        Me.IxlezaCaption1.AddSearchColumn("Název souboru", "Filename")
        Me.IxlezaCaption1.AddSearchColumn("Číslo volaného", "CisloVolaneho")
        Me.IxlezaCaption1.AddSearchColumn("Číslo volajícího", "CisloVolajiciho")
        Me.IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka")
        Me.IxlezaCaption1.AddDateColumn("Datum", "Datum")
        Me.IxlezaCaption1.GridLayout.HiddenColumns = "ID;ID_Kontakt"

        Me.IxlezaCaption1.DateFrom = Now
        Me.IxlezaCaption1.DateTo = Now
        Me.IxlezaCaption1.DateFromChecked = True
        Me.IxlezaCaption1.DateToChecked = True


    End Sub

    ''' <summary>
    ''' Loads the call records of the contact with the given ID. The wait cursor is shown on this
    ''' control and on the main form, and is reset after the Try block, so it returns to default
    ''' even when the error handler deals with an exception.
    ''' </summary>
    Public Sub Nacist(ByVal IDKontakt As Integer)
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            Dim Qry As String

            ' The Paralela and Elvacs branches build the same query. A NULL Smer counts as 0, so a
            ' record with no direction gets the ELSE label.
            Select Case SettingForPBX.UsedPBXInterfaceType
                Case PBXInterfaceType.Paralela
                    Qry = "SELECT      dbo.PHONE_CallsRecords.ID," & _
                            "            dbo.PHONE_CallsRecords.Datum," & _
                            "            dbo.PHONE_CallsRecords.IDKontakt," & _
                            "            dbo.PHONE_CallsRecords.FileName," & _
                            "            dbo.PHONE_CallsRecords.CisloVolaneho," & _
                            "            dbo.PHONE_CallsRecords.CisloVolajiciho," & _
                            "            V_Kontakty_Nazev.Nazev as Nazev," & _
                            "            CASE WHEN ISNULL(Smer,0)=1 THEN 'Příchozí' ELSE 'Odchozí' END as SmerHovoru," & _
                            "            dbo.PHONE_CallsRecords.Poznamka" & _
                            " FROM       PHONE_CallsRecords LEFT JOIN V_KONTAKTY_NAZEV ON dbo.PHONE_CallsRecords.IDKontakt=V_KONTAKTY_NAZEV.ID" & _
                            " WHERE IDKontakt=" & IDKontakt
                Case PBXInterfaceType.Elvacs
                    Qry = "SELECT      dbo.PHONE_CallsRecords.ID," & _
                            "            dbo.PHONE_CallsRecords.Datum," & _
                            "            dbo.PHONE_CallsRecords.IDKontakt," & _
                            "            dbo.PHONE_CallsRecords.FileName," & _
                            "            dbo.PHONE_CallsRecords.CisloVolaneho," & _
                            "            dbo.PHONE_CallsRecords.CisloVolajiciho," & _
                            "            V_Kontakty_Nazev.Nazev as Nazev," & _
                            "            CASE WHEN ISNULL(Smer,0)=1 THEN 'Příchozí' ELSE 'Odchozí' END as SmerHovoru," & _
                            "            dbo.PHONE_CallsRecords.Poznamka" & _
                            " FROM       PHONE_CallsRecords LEFT JOIN V_KONTAKTY_NAZEV ON dbo.PHONE_CallsRecords.IDKontakt=V_KONTAKTY_NAZEV.ID" & _
                            " WHERE IDKontakt=" & IDKontakt
                ' For any other interface type, the two direction labels are swapped compared with
                ' the branches above. Smer=1 gives the label that the other types give to 0 or
                ' NULL.
                Case Else
                    Qry = "SELECT      dbo.PHONE_CallsRecords.ID," & _
                             "            dbo.PHONE_CallsRecords.Datum," & _
                             "            dbo.PHONE_CallsRecords.IDKontakt," & _
                             "            dbo.PHONE_CallsRecords.FileName," & _
                             "            dbo.PHONE_CallsRecords.CisloVolaneho," & _
                             "            dbo.PHONE_CallsRecords.CisloVolajiciho," & _
                             "            V_Kontakty_Nazev.Nazev as Nazev," & _
                             "            CASE WHEN ISNULL(Smer,0)=1 THEN 'Odchozí' ELSE 'Příchozí' END as SmerHovoru," & _
                             "            dbo.PHONE_CallsRecords.Poznamka" & _
                             " FROM       PHONE_CallsRecords LEFT JOIN V_KONTAKTY_NAZEV ON dbo.PHONE_CallsRecords.IDKontakt=V_KONTAKTY_NAZEV.ID" & _
                             " WHERE IDKontakt=" & IDKontakt
            End Select

            ' The filters are applied in this order: date, then text, then TOP. Each method
            ' receives the query produced by the previous one.
            Qry = Me.IxlezaCaption1.SQL_GetDateQry(Qry)
            Qry = Me.IxlezaCaption1.SQL_GetTextQry(Qry)
            Qry = Me.IxlezaCaption1.SQL_GetTOPQry(Qry)
            ' Wrapping the filtered query as the derived table DTBLORDER lets ORDER BY ID
            ' descending be added to whatever SQL the caption methods returned. Newest IDs
            ' therefore come first.
            Qry = "SELECT * from (" & Qry & ") DTBLORDER ORDER BY ID Desc "

            ' The load runs asynchronously. Loaded is set and the buttons are updated as soon as
            ' the call returns, which can be before the rows arrive.
            Me.grd.LoadDataAsync(Qry, True, Me.ParentForm)
            Loaded = True

            SetTlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        ' DoEvents before and after the cursor change lets the form repaint with the new cursor.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Editing a row in the grid plays the selection, just like the Play button.
    ''' </summary>
    Private Sub grd_OnEdit() Handles grd.OnEdit
        Play()
    End Sub


    ''' <summary>
    ''' Collects every selected row into a collection and opens the player dialog with it. When the
    ''' dialog closes, the list is reloaded for the contact that is currently selected in
    ''' AX_Zakaznik1.
    ''' </summary>
    Private Sub Play()
        Dim f As Integer
        Dim col As New PhoneRecordInfoCollection
        f = 0
        For f = 0 To Me.grd.Selected.Rows.Count - 1

            Dim zaznam As PhoneRecordInfo
            ' Appending "" turns a DBNull cell into an empty string before Trim. For a stored path
            ' such as C:\rec\a.wav, FileName gets a.wav and FullFileName keeps the whole path.
            zaznam.FileName = System.IO.Path.GetFileName(Trim(Me.grd.Selected.Rows(f).Cells("Filename").Value & ""))
            zaznam.FullFileName = (Trim(Me.grd.Selected.Rows(f).Cells("Filename").Value & ""))
            zaznam.Jmeno = Trim(Me.grd.Selected.Rows(f).Cells("Nazev").Value & "")
            ' Val returns 0 for an empty or non-numeric ID. For example, "" gives 0 and "12" gives
            ' 12.
            zaznam.IDZaznamu = Val(Me.grd.Selected.Rows(f).Cells("ID").Value & "")
            col.Add(zaznam)

        Next f

        Using p As New SoundPlayer(col)
            p.ShowDialog()
        End Using
        Me.Nacist(AX_Zakaznik1.IDKontakt)

    End Sub


    ''' <summary>
    ''' Builds the same collection as Play from the selected rows and hands it to Exporter. The
    ''' caller has already asked the user to confirm.
    ''' </summary>
    Private Sub Export()
        Dim f As Integer
        Dim col As New PhoneRecordInfoCollection


        f = 0
        For f = 0 To Me.grd.Selected.Rows.Count - 1

            Dim zaznam As PhoneRecordInfo
            zaznam.FileName = System.IO.Path.GetFileName(Trim(Me.grd.Selected.Rows(f).Cells("Filename").Value & ""))
            zaznam.FullFileName = (Trim(Me.grd.Selected.Rows(f).Cells("Filename").Value & ""))
            zaznam.Jmeno = Trim(Me.grd.Selected.Rows(f).Cells("Nazev").Value & "")
            zaznam.IDZaznamu = Val(Me.grd.Selected.Rows(f).Cells("ID").Value & "")
            col.Add(zaznam)

        Next f


        Dim p As New Exporter(col)
        p.Export()
    End Sub

    ''' <summary>
    ''' Sets row selection by click, extended multi-row selection and single-column sorting, hides
    ''' the key columns, and sets localized two-line headers.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        e.Layout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("IDKontakt").Hidden = True

        e.Layout.Bands(0).Columns("CisloVolaneho").Header.Caption = Translator.LocalizedString(11) & vbCrLf & Translator.LocalizedString(12)
        e.Layout.Bands(0).Columns("CisloVolajiciho").Header.Caption = Translator.LocalizedString(13) & vbCrLf & Translator.LocalizedString(14)
        e.Layout.Bands(0).Columns("Filename").Header.Caption = Translator.LocalizedString(15) & vbCrLf & Translator.LocalizedString(16)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(17)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(18)
        e.Layout.Bands(0).Columns("SmerHovoru").Header.Caption = Translator.LocalizedString(19)


        ' The resulting visible order is SmerHovoru, Datum, Nazev, CisloVolajiciho, CisloVolaneho,
        ' Filename.
        e.Layout.Bands(0).Columns("CisloVolaneho").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("CisloVolajiciho").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Filename").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("SmerHovoru").Header.VisiblePosition = 1

        e.Layout.Bands(0).Columns("SmerHovoru").Width = 100
        e.Layout.Bands(0).Columns("Datum").Width = 150
        e.Layout.Bands(0).Columns("Nazev").Width = 200
        e.Layout.Bands(0).Columns("Filename").Width = 300

        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm:ss"


        ' Runs after the defaults above, so any setting the stored layout applies replaces the
        ' matching one set here.
        Me.IxlezaCaption1.GridLayout.LoadVzhled(Me.grd, "CALLRECORDS_SEZNAMDLEZAKAZNIKA_OAE7178991")

    End Sub

    ''' <summary>
    ''' Reloads for the contact read back from AX_Zakaznik1 rather than the event argument, and only
    ''' once the first load has happened.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        If Loaded Then
            Nacist(AX_Zakaznik1.IDKontakt)
        End If
    End Sub

    ''' <summary>
    ''' Sends each toolbar key to its action. Export asks for a Yes/No confirmation first. Email
    ''' needs exactly one selected row; otherwise an information message is shown and nothing is
    ''' sent.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Dim c As String = e.Tool.Key
        Select Case c

            Case "Play"
                Play()

            Case "Refresh"
                Nacist(AX_Zakaznik1.IDKontakt)

            Case "Export"
                If Ixleza.Controls.UI.MsgboxTranslated("Přejete si exportovat vybrané záznamy hovorů na disk ?", MsgBoxStyle.YesNo, "Export") = MsgBoxResult.Yes Then
                    Export()
                End If

            Case "Email"

                If grd.Selected.Rows.Count = 1 Then
                    SendEmail()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Z důvodu velikosti audio nahrávek je emailem umožněno odeslat pouze jednu audio nahrávku. Vyberte pouze jeden záznam.", MsgBoxStyle.Information)
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Unlike Play and Export, the file names and the contact name are upper-cased here. The mail
    ''' is sent only if the form closes with OK, using its recipient, subject and text.
    ''' </summary>
    Private Sub SendEmail()
        Dim f As Integer
        Dim col As New PhoneRecordInfoCollection


        f = 0
        For f = 0 To Me.grd.Selected.Rows.Count - 1

            Dim zaznam As PhoneRecordInfo
            zaznam.FileName = System.IO.Path.GetFileName(Trim(Me.grd.Selected.Rows(f).Cells("Filename").Value & "")).ToUpper()
            zaznam.FullFileName = Trim(Me.grd.Selected.Rows(f).Cells("Filename").Value & "").ToUpper()
            zaznam.Jmeno = Trim(Me.grd.Selected.Rows(f).Cells("Nazev").Value & "").ToUpper()
            zaznam.IDZaznamu = Val(Me.grd.Selected.Rows(f).Cells("ID").Value & "")
            col.Add(zaznam)

        Next f

        ' The Exporter is created inside the Using block, so F2's MailTo, MailSubject and MailText
        ' are read before the form is disposed.
        Using F2 As New FrmSendEmail

        If F2.ShowDialog = Windows.Forms.DialogResult.OK Then


            Dim p As New Exporter(col)
            p.SendbyEmail(F2.MailTo, F2.MailSubject, F2.MailText)

        End If
        End Using


    End Sub

    ''' <summary>
    ''' Enables or disables Play, Export and Email together. They are disabled when no row is
    ''' selected and enabled when one or more rows are selected.
    ''' </summary>
    Private Sub SetTlacitka()
        ' Any exception is swallowed. A failure partway through leaves the tools that were set
        ' before it in their new state.
        Try
            If Me.grd.Selected.Rows.Count = 0 Then
                Me.UltraToolbarsManager1.Tools.Item("Play").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Export").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Email").SharedProps.Enabled = False
            Else
                Me.UltraToolbarsManager1.Tools.Item("Play").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools.Item("Export").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools.Item("Email").SharedProps.Enabled = True
            End If

        Catch
        End Try

    End Sub



    ''' <summary>
    ''' A search from the caption reloads with the current filters, but only after the first load.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        If Loaded Then
            Nacist(AX_Zakaznik1.IDKontakt)
        End If
    End Sub

End Class
