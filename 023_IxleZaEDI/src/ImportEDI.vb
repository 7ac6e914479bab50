' Imports EDI invoices or delivery notes from a supplier into received documents, reading them
' from an XML file or from the supplier's web service. Either source fills InvoicesList or
' DeliveryNotesList. ReadInovices or ReadDeliveryNotes then turns that list into a DataTable on
' grd, marks documents that already exist and preselects the others. Import walks the same list
' again, handles only the checked IDs, creates each document with its items and collects the new
' document IDs in IDs. ActiveImportType and ActiveDataSourceType are set by the loaders and decide
' which list Import walks and how the supplier is resolved, so a load must come before an import.
Imports System.Xml
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Net
Imports System.IO
Imports InterfaceDefinition.RALMETECInformation
Imports InterfaceDefinition
Imports InterfaceDefinition.ClassesWS
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports IxleZa.EDI.Web2WS

''' <summary>
''' A dialog form: BtnClose returns DialogResult.OK only after an import has run, and the caller can
''' then read IDs for the documents that were created.
''' </summary>
Public Class ImportEDI

    ''' <summary>
    ''' GetONLINEData compares these numeric values against optionTypDokladu.CheckedItem.DataValue,
    ''' so the option items must carry 1 for invoices and 2 for delivery notes.
    ''' </summary>
    Public Enum ImportType
        Invoices = 1
        DeliveryNote = 2
        ''' <summary>
        ''' The default for both ImportType fields, and the value ValidateFile sets for a file it
        ''' cannot recognise.
        ''' </summary>
        UnKnown = 0
        ' Jak ho jmenuji seznamy prijatych dokladu (009).
        Incomming = Invoices
        ''' <summary>
        ''' An alias with the same value as DeliveryNote, so a Select Case on either name matches
        ''' the same documents.
        ''' </summary>
        DodaciList = DeliveryNote
    End Enum

    ''' <summary>
    ''' Decides how each document finds its supplier: Online takes the combo selection, OfflineXML
    ''' looks the supplier up from the registration number inside the document.
    ''' </summary>
    Public Enum DataSourceType
        Online = 1
        OfflineXML = 2
    End Enum

#Region "Properties"
    ''' <summary>
    ''' Set at the end of Nacist. Until then SetTlacitka and cboDodavatel_ValueChanged do nothing,
    ''' because the combo is still being filled and may have no selected item.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Written only by the loaders, never by the user. Import reads it to choose between
    ''' InvoicesList and DeliveryNotesList, so it must match whatever the grid currently shows.
    ''' </summary>
    Private ActiveImportType As ImportType = ImportType.UnKnown
    ''' <summary>
    ''' Used only once, in Nacist, to preselect the document type option. The type actually loaded
    ''' can differ.
    ''' </summary>
    Private PreferedImportType As ImportType = ImportType.UnKnown
    ''' <summary>
    ''' Set to OfflineXML by the XML readers and to Online at the end of GetONLINEData. Both the
    ''' grid build and Import read it to resolve the supplier ID.
    ''' </summary>
    Private ActiveDataSourceType As DataSourceType = DataSourceType.Online

    ''' <summary>
    ''' Filled by ValidateFile or GetONLINEData and read twice: once to build the grid and again by
    ''' Import. Both lists are cleared before every load, so only one of them holds data at a time.
    ''' </summary>
    Private DeliveryNotesList As New DeliveryNoteList
    Private InvoicesList As New InvoiceList
    ''' <summary>
    ''' Holds the IDs of the documents created by the most recent Import run. It is cleared at the
    ''' start of each run.
    ''' </summary>
    Private iIDs As New List(Of Integer)

    ''' <summary>
    ''' Becomes True only after Import returns without throwing. BtnClose uses it to choose between
    ''' OK and Cancel.
    ''' </summary>
    Dim ImportDone As Boolean = False

    ''' <summary>
    ''' Returns the live list itself, not a copy, so a later Import or Dispose empties what the
    ''' caller holds.
    ''' </summary>
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property
#End Region

#Region "Interface"
    ''' <summary>
    ''' Stores the preferred type before calling Nacist, because Nacist reads it to set the initial
    ''' option.
    ''' </summary>
    Public Sub New(ByVal _PreferedImportType As ImportType)

        ' This call is required by the designer.
        InitializeComponent()

        PreferedImportType = _PreferedImportType

        ' Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub

    ''' <summary>
    ''' Resets the form to its start state, fills the two combos and date defaults, and only then
    ''' sets Loaded so that the closing SetTlacitka call takes effect. Any exception goes to the
    ''' shared error handler and leaves Loaded False.
    ''' </summary>
    Private Sub Nacist()
        Try
            btn_ImportStart.Visible = True
            tbMain.Tabs("Start").Selected = True
            ImportDone = False
            ' Fills CboStredisko and preselects the value from the current session. Import later
            ' passes that selected value to every document it creates.
            NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            FillComboDodavatele()
            ' The default range spans 7 days back to now. GetONLINEData turns that into 8 separate
            ' one-day requests (offsets 0 to 7).
            dtDateFrom.Value = Now.AddDays(-7)
            dtDateTo.Value = Now
            ' This value is overwritten a moment later by SetTlacitka, which enables the button
            ' only when a real supplier is selected. With the placeholder selected, the button
            ' ends up disabled.
            btnGetEdiOnline.Enabled = CanGetOnline()

            ' Index 0 means invoices and index 1 means delivery notes. UnKnown leaves the option
            ' as the designer set it.
            Select Case PreferedImportType
                Case ImportType.Invoices
                    optionTypDokladu.CheckedIndex = 0
                Case ImportType.DeliveryNote
                    optionTypDokladu.CheckedIndex = 1
            End Select
            ' Loaded must be True before SetTlacitka runs, otherwise that method returns without
            ' touching any button.
            Loaded = True
            SetTlacitka()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds cboDodavatel from the database. The first entry is a placeholder with value -1,
    ''' which the other handlers treat as "no supplier selected".
    ''' </summary>
    Private Sub FillComboDodavatele()
        cboDodavatel.Items.Clear()
        cboDodavatel.Items.Add(-1, "Vyberte dodavatele...")

        ' Selects the contacts flagged for web EDI whose highest EDIWSType across their settings
        ' rows is 1, ordered by name. Because of the LEFT JOIN, contacts with no settings rows get
        ' a NULL EDIWSType and drop out at the WHERE clause. The with (nolock) hints make the
        ' reads ignore locks held by other transactions.
        Dim query As String = _
        "SELECT		" & _
            "SYSTEM_Kontakty.ID, " & _
            "			v_KONTAKTY_Nazev.Nazev " & _
        "from		SYSTEM_Kontakty with (nolock) " & _
            "			LEFT JOIN " & _
            "			v_KONTAKTY_Nazev with (nolock) ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID " & _
            "			LEFT JOIN " & _
            "			(SELECT max(isnull(EDIWSType,-1)) as EDIWSType, IDPartner FROM SYSTEM_Kontakty_Settings with (nolock) GROUP BY IDPartner) Settings ON Settings.IDPartner=SYSTEM_Kontakty.ID " & _
            "			WHERE		SYSTEM_Kontakty.UseWEB2_EDI = 1 AND " & _
            "			Settings.EDIWSType=" & 1 & " order by" & vbTab & _
            "v_KONTAKTY_Nazev.Nazev "

        Dim cmd As New SqlClient.SqlCommand(query, Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        While dr.Read
            ' A contact is listed only if its EDI login data loads. Appending "" turns a DBNull
            ' into an empty string, so Val yields 0 instead of throwing.
            If Partneri.Dodavatel.Dodavatel.EDIGetLoginData(Val(dr("ID") & "")).Loaded Then
                cboDodavatel.Items.Add(Val(dr("ID") & ""), Trim(dr("Nazev") & ""))
            End If
        End While
        ' The reader must be closed before anything else runs a command on the same shared
        ' connection.
        Database.Close(dr, cmd)
        ' Selecting the placeholder raises cboDodavatel_ValueChanged. Because Loaded is still
        ' False at that point, the supplier's checkbox defaults are not applied.
        cboDodavatel.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Returns True when at least one contact has web EDI switched on (a NULL flag counts as off).
    ''' Any database error yields False, so the online button starts disabled.
    ''' </summary>
    Public Function CanGetOnline() As Boolean
        Try
            Dim cmd As New SqlClient.SqlCommand("SELECT COUNT(ID) as Pocet FROM SYSTEM_Kontakty WHERE ISNULL(UseWEB2_EDI,0) = 1 ", Database.Connection)
            If Val(cmd.ExecuteScalar & "") > 0 Then
                CanGetOnline = True
            Else
                CanGetOnline = False
            End If

            Database.Close(cmd)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only .xml files are offered. Choosing one immediately parses it and rebuilds the grid
    ''' through ValidateFile.
    ''' </summary>
    Private Sub btnSelectFile_Click(sender As Object, e As EventArgs) Handles btnSelectFile.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "soubory XML (*.xml)|*.xml"

        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtNazevSouboru.Text = ofd.FileName
            ValidateFile()
        End If
    End Sub

    ''' <summary>
    ''' Enables the online download button only for a real supplier (DataValue above -1), and the
    ''' import button only when at least one grid row is checked. Errors, such as an empty combo, go
    ''' to the error handler and leave the buttons as they were.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Loaded Then
                If cboDodavatel.SelectedItem.DataValue > -1 Then
                    btnGetEdiOnline.Enabled = True
                Else
                    btnGetEdiOnline.Enabled = False
                End If


                If SelectedImportsCount() > 0 Then
                    btn_ImportStart.Enabled = True
                Else
                    btn_ImportStart.Enabled = False
                End If
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Parses the chosen file and loads it into the matching list. A file it does not recognise, or
    ''' one that fails to parse, still goes through ReadInovices with both lists already cleared, so
    ''' the grid ends up empty rather than keeping the previous rows.
    ''' </summary>
    Private Sub ValidateFile()

        Try
            Dim MainForm As NETCore.UserInterface.IMainForm = NETCore.UserInterface.MainForm.GetNew
            MainForm.RaiseProgress(1, 1, "Načítám data ze souboru : " & txtNazevSouboru.Text)

            DeliveryNotesList.Clear()
            InvoicesList.Clear()

            Dim xdoc As New XmlDocument
            ' With no resolver, the document cannot fetch external DTDs or entities referenced by
            ' the file while loading.
            xdoc.XmlResolver = Nothing

            xdoc.Load(txtNazevSouboru.Text)

            ' This is a plain text search of the whole document for the root name. Only after it
            ' succeeds are the two element paths queried.
            If xdoc.InnerXml.Contains("Ixleza.XMLService") Then
                Dim NodeInvoice As XmlNodeList = xdoc.SelectNodes("/Ixleza.XMLService/Invoice")
                Dim NodeDeliveryNote As XmlNodeList = xdoc.SelectNodes("/Ixleza.XMLService/DeliveryNote")
                ' If a file holds both element types, the invoices win and the delivery notes are
                ' ignored.
                If NodeInvoice.Count > 0 Then
                    ActiveImportType = ImportType.Invoices
                    ReadInovices(xdoc)
                ElseIf NodeDeliveryNote.Count > 0 Then
                    ActiveImportType = ImportType.DeliveryNote
                    ReadDeliveryNotes(xdoc)
                Else
                    ActiveImportType = ImportType.UnKnown
                End If
            Else
                ' UnKnown lasts only a moment, because ReadInovices() sets ActiveImportType to
                ' Invoices when it finishes.
                ActiveImportType = ImportType.UnKnown
                ReadInovices()
            End If

        Catch ex As Exception
            ' This also catches failures thrown from the readers themselves. The lists were
            ' cleared at the top, but a partly filled list could remain if the loader threw after
            ' adding items.
            ActiveImportType = ImportType.UnKnown
            ReadInovices()
        End Try
        ' Runs on every path, including failures, so the import button always reflects the rebuilt
        ' grid.
        SetTlacitka()
        ' Calling RaiseProgress with no arguments ends the progress display that was started at
        ' the top of this method.
        Dim MainForm01 As NETCore.UserInterface.IMainForm = NETCore.UserInterface.MainForm.GetNew
        MainForm01.RaiseProgress()
    End Sub

    ''' <summary>
    ''' Fills InvoicesList from the XML and marks the source as offline, so suppliers are then
    ''' looked up by registration number instead of the combo.
    ''' </summary>
    Private Sub ReadInovices(ByVal xdoc As XmlDocument)
        InvoicesList.LoadFromXML_Ixleza(xdoc)
        ActiveDataSourceType = DataSourceType.OfflineXML
        ReadInovices()
    End Sub

    ''' <summary>
    ''' The delivery note counterpart of ReadInovices(xdoc), with the same offline marking.
    ''' </summary>
    Private Sub ReadDeliveryNotes(ByVal xdoc As XmlDocument)
        DeliveryNotesList.LoadFromXML_Ixleza(xdoc)
        ActiveDataSourceType = DataSourceType.OfflineXML
        ReadDeliveryNotes()
    End Sub

    ''' <summary>
    ''' Builds the grid table from InvoicesList. It queries the database once per invoice to check
    ''' whether the document already exists, and reports progress as it goes. It ends by setting
    ''' ActiveImportType to Invoices, which is what Import relies on.
    ''' </summary>
    Private Sub ReadInovices()
        Dim dt As New DataTable("Inovices")
        ' These column names are the keys used by grd_InitializeLayout, grd_InitializeRow,
        ' SelectedImportsCount and ImportStart_Click. ReadDeliveryNotes builds the same set so
        ' that those handlers work for both document types.
        dt.Columns.Add("ID", Type.GetType("System.Int32"))
        dt.Columns.Add("Exist", Type.GetType("System.Int32"))
        dt.Columns.Add("Selected", Type.GetType("System.Boolean"))
        dt.Columns.Add("CisloDokladu", Type.GetType("System.String"))
        dt.Columns.Add("TypDokladu", Type.GetType("System.String"))
        dt.Columns.Add("Dodavatel", Type.GetType("System.String"))
        dt.Columns.Add("Stredisko", Type.GetType("System.String"))
        dt.Columns.Add("Sklad", Type.GetType("System.String"))
        dt.Columns.Add("Prijemce", Type.GetType("System.String"))
        dt.Columns.Add("Datum", Type.GetType("System.String"))
        dt.Columns.Add("Castka", Type.GetType("System.String"))
        dt.Columns.Add("CastkasDPH", Type.GetType("System.String"))
        dt.Columns.Add("Mena", Type.GetType("System.String"))

        Dim MainForm As NETCore.UserInterface.IMainForm = NETCore.UserInterface.MainForm.GetNew
        Dim iPos As Integer = 0
        For Each faktura As Invoice In InvoicesList
            iPos = iPos + 1
            MainForm.RaiseProgress(InvoicesList.Count, iPos, "Ověřuji existenci dokladu : " & faktura.Number)
            Dim iIDDodavatel As Integer = -1
            Select Case ActiveDataSourceType
                Case DataSourceType.Online
                    ' In online mode every invoice gets the combo's supplier, because all of them
                    ' came from that supplier's service.
                    iIDDodavatel = cboDodavatel.SelectedItem.DataValue
                Case DataSourceType.OfflineXML
                    ' The registration number in the invoice picks the supplier. A result of -1
                    ' skips the existence check below, and Import will later refuse the document.
                    iIDDodavatel = Partneri.UI.FindByICO(faktura.DistributorRegNo1)
            End Select

            Dim TypDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy = NETCore.Doklady.Vydane.Enums.Druhy.FakturaVystavena
            ' A value of zero or less counts as a correcting document. For example, Value 0 or
            ' -120.50 gives OpravnyDoklad and 0.01 gives FakturaVystavena. Import applies the same
            ' split, so both look up the same document type.
            If faktura.Value <= 0 Then
                TypDokladu = NETCore.Doklady.Vydane.Enums.Druhy.OpravnyDoklad
            Else
                TypDokladu = NETCore.Doklady.Vydane.Enums.Druhy.FakturaVystavena
            End If
            Dim bDocExist As Boolean = False
            If iIDDodavatel > -1 Then
                bDocExist = Core.NETCore.Doklady.Prijate.Doklad.Exist(TypDokladu, iIDDodavatel, faktura.Number)
            Else
                bDocExist = False
            End If
            Dim dr As DataRow = dt.NewRow
            dr("ID") = faktura.InvoiceID
            ' Exist drives the greyed, disabled row in grd_InitializeRow. Selected starts as its
            ' opposite, so only documents that are not yet in the system are checked at first.
            dr("Exist") = IIf(bDocExist, 1, 0)
            dr("Selected") = IIf(Not bDocExist, True, False)
            dr("CisloDokladu") = faktura.Number
            ' The displayed type comes from the invoice's own DocTypeID, independent of the
            ' TypDokladu computed above for the existence check.
            dr("TypDokladu") = CType(faktura.DocTypeID, Core.NETCore.Doklady.Vydane.Enums.Druhy)
            dr("Dodavatel") = faktura.DistributorName
            dr("Stredisko") = faktura.IDStredisko & "-" & faktura.Stredisko
            dr("Sklad") = faktura.IDSklad & "-" & faktura.Sklad
            ' Address parts are joined with spaces and only the outer result is trimmed. For
            ' example, name "A", address1 "", address2 "B", address3 "" and address4 "" give "A
            ' B". Empty parts in the middle can leave double spaces.
            dr("Prijemce") = Trim(faktura.DeliveryName & IIf(Trim(faktura.DeliveryAddress1).Length = 0, "", " - " & faktura.DeliveryAddress1) & " " & Trim(faktura.DeliveryAddress2) & " " & Trim(faktura.DeliveryAddress3) & " " & Trim(faktura.DeliveryAddress4))
            ' Dates and amounts are stored as preformatted strings, so the grid sorts and filters
            ' them as text.
            dr("Datum") = Format(faktura.DateCreated, "dd.MM.yyyy")
            dr("Castka") = faktura.Value.ToString("0.00")
            dr("CastkasDPH") = faktura.ValueWithVAT.ToString("0.00")
            dr("Mena") = faktura.CurrencyOfPayment
            dt.Rows.Add(dr)
        Next
        MainForm.RaiseProgress()

        ' Rebinding raises grd_InitializeLayout and, for each row, grd_InitializeRow, which hide
        ' the helper columns and grey out existing documents.
        grd.DataSource = dt
        ActiveImportType = ImportType.Invoices
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Builds the same grid layout as ReadInovices() from DeliveryNotesList. The existence check
    ''' always uses the DodaciList document type, and the method ends by setting ActiveImportType to
    ''' DeliveryNote.
    ''' </summary>
    Private Sub ReadDeliveryNotes()
        Dim dt As New DataTable("DeliveryNotes")
        dt.Columns.Add("ID", Type.GetType("System.Int32"))
        dt.Columns.Add("Exist", Type.GetType("System.Int32"))
        dt.Columns.Add("Selected", Type.GetType("System.Boolean"))
        dt.Columns.Add("CisloDokladu", Type.GetType("System.String"))
        dt.Columns.Add("TypDokladu", Type.GetType("System.String"))
        dt.Columns.Add("Dodavatel", Type.GetType("System.String"))
        dt.Columns.Add("Stredisko", Type.GetType("System.String"))
        dt.Columns.Add("Sklad", Type.GetType("System.String"))
        dt.Columns.Add("Prijemce", Type.GetType("System.String"))
        dt.Columns.Add("Datum", Type.GetType("System.String"))
        dt.Columns.Add("Castka", Type.GetType("System.String"))
        dt.Columns.Add("CastkasDPH", Type.GetType("System.String"))
        dt.Columns.Add("Mena", Type.GetType("System.String"))
        Dim MainForm As NETCore.UserInterface.IMainForm = NETCore.UserInterface.MainForm.GetNew
        Dim iPos As Integer = 0
        For Each faktura As DeliveryNote In DeliveryNotesList
            iPos = iPos + 1
            MainForm.RaiseProgress(DeliveryNotesList.Count, iPos, "Ověřuji existenci dokladu : " & faktura.Number)
            Dim iIDDodavatel As Integer = -1
            Select Case ActiveDataSourceType
                Case DataSourceType.Online
                    iIDDodavatel = cboDodavatel.SelectedItem.DataValue
                Case DataSourceType.OfflineXML
                    iIDDodavatel = Partneri.UI.FindByICO(faktura.DistributorRegNo1)
            End Select
            Dim bDocExist As Boolean = False
            If iIDDodavatel > -1 Then
                bDocExist = Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, iIDDodavatel, faktura.Number)
            Else
                bDocExist = False
            End If
            Dim dr As DataRow = dt.NewRow
            dr("ID") = faktura.DeliveryNoteID
            dr("Selected") = IIf(Not bDocExist, True, False)
            dr("Exist") = IIf(bDocExist, 1, 0)
            dr("CisloDokladu") = faktura.Number
            ' Every row gets a fixed type label, because all of these documents are delivery
            ' notes.
            dr("TypDokladu") = "Dodací list"
            dr("Dodavatel") = faktura.DistributorName
            dr("Stredisko") = faktura.IDStredisko & "-" & faktura.Stredisko
            dr("Sklad") = faktura.IDSklad & "-" & faktura.Sklad
            dr("Prijemce") = Trim(faktura.DeliveryName & IIf(Trim(faktura.DeliveryAddress1).Length = 0, "", " - " & faktura.DeliveryAddress1) & " " & Trim(faktura.DeliveryAddress2) & " " & Trim(faktura.DeliveryAddress3) & " " & Trim(faktura.DeliveryAddress4))
            dr("Datum") = Format(faktura.DateCreated, "dd.MM.yyyy")
            dr("Castka") = faktura.Value.ToString("0.00")
            dr("CastkasDPH") = faktura.ValueWithVAT.ToString("0.00")
            dr("Mena") = faktura.CurrencyOfPayment
            dt.Rows.Add(dr)
        Next
        MainForm.RaiseProgress()
        grd.DataSource = dt
        ActiveImportType = ImportType.DeliveryNote
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Counts the rows whose Selected cell is True, including rows hidden by a filter. With no data
    ''' bound, Rows.Count is 0 and the result is 0.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim iPos As Integer = 0
        SelectedImportsCount = 0
        For iPos = 0 To grd.Rows.Count - 1
            If grd.Rows(iPos).Cells("Selected").Value = True Then
                SelectedImportsCount += 1
            End If
        Next
    End Function

    ''' <summary>
    ''' The toolbar keys set the Selected checkbox on all rows or only on the highlighted rows.
    ''' SetTlacitka then re-evaluates the import button. Checking all rows also checks documents
    ''' that already exist, but Import rechecks existence and only logs them.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "CheckAll"
                For i = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                For i = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = False
                Next
            Case "CheckSelected"
                ' grd.Selected.Rows holds the rows the user highlighted, which is separate from
                ' the Selected checkbox column.
                For i = 0 To grd.Selected.Rows.Count - 1
                    grd.Selected.Rows(i).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                For i = 0 To grd.Selected.Rows.Count - 1
                    grd.Selected.Rows(i).Cells("Selected").Value = False
                Next
        End Select
        SetTlacitka()
    End Sub

    Private Sub ChkCiziMena_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub ChkBezDPH_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub lstItems_ItemCheckStateChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Collects the checked rows that are not filtered out and runs Import while the panels are
    ''' locked. After a successful run it hides the start button and switches to the result tab. The
    ''' Finally block re-enables the controls even when the import throws.
    ''' </summary>
    Private Sub ImportStart_Click(sender As Object, e As EventArgs) Handles btn_ImportStart.Click
        Try
            Try
                DisableCtrl()
                Dim col As New Collection
                Dim iPos As Integer = 0
                For iPos = 0 To grd.Rows.Count - 1
                    ' Val returns a Double, and the Collection stores its key as a string, so
                    ' Import's Contains with an Integer ID matches the same text. A duplicate ID
                    ' makes Add throw, and the inner Catch reports it before any document is
                    ' imported.
                    If grd.Rows(iPos).Cells("Selected").Value = True And grd.Rows(iPos).IsFilteredOut = False Then col.Add(Val(grd.Rows(iPos).Cells("ID").Value), Val(grd.Rows(iPos).Cells("ID").Value))
                Next
                ' Import runs synchronously on the UI thread and writes its log into txtResult as
                ' it goes.
                Import(col)
                ImportDone = True
                ' The button is hidden rather than disabled, so the EnableCtrl call in Finally
                ' cannot offer a second import of the same rows.
                btn_ImportStart.Visible = False
                tbMain.Tabs("Result").Selected = True
                txtResult.Focus()
                txtResult.SelectionLength = 0
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            End Try
        Finally

            ' Runs after both success and failure, so the panels never stay locked.
            EnableCtrl()

        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the panels and the start button. The button's visibility is left as it was.
    ''' </summary>
    Private Sub EnableCtrl()
        pnDocList.Enabled = True
        pnConfig.Enabled = True
        btn_ImportStart.Enabled = True
    End Sub

    ''' <summary>
    ''' Locks the list and configuration panels during the import, so the grid selection and the
    ''' options cannot change while Import reads them.
    ''' </summary>
    Private Sub DisableCtrl()
        pnDocList.Enabled = False
        pnConfig.Enabled = False
        btn_ImportStart.Enabled = False
    End Sub

    ''' <summary>
    ''' OK tells the caller that an import ran and that IDs is meaningful. Otherwise the result is
    ''' Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        Select Case ImportDone
            Case True
                Me.DialogResult = Windows.Forms.DialogResult.OK

            Case False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates a received document for each document in the active list whose ID is in
    ''' SelectedRecords, writing one log block per document into txtResult. For each one it resolves
    ''' the supplier, skips documents that already exist, picks the currency and exchange rate,
    ''' creates the header, imports every item and recalculates the totals. Only documents created
    ''' successfully are added to iIDs.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)
        ' IDs reflects only this run. A document that fails to be created or already exists is
        ' never added.
        iIDs.Clear()

        Dim iIDDoklad As Integer = -1

        ' True means the converter lookup is used. The checkbox is phrased the other way round, so
        ' checking it switches the converter off.
        Dim iMinicrosssCHECK As Boolean = IIf(chkVypMinicross.Checked, False, True)

        Dim bPlatceDPH As Boolean = False
        Dim bZahranicniDodavatel As Boolean = False
        ' The foreign and VAT flags come from the supplier selected in the combo, even for
        ' documents whose supplier is resolved per document from the XML. The VAT flag can only
        ' become True for a supplier outside the home region.
        If Partneri.Partner.Region(cboDodavatel.SelectedItem.DataValue).IDRegion <> NETCore.WorldRegions.Region.Regions.CeskaRepublika Then
            bZahranicniDodavatel = True
            If Partneri.Partner.PlatceDPH(cboDodavatel.SelectedItem.DataValue) = True Then
                bPlatceDPH = True
            End If
        End If

        ' The log is reset so the result tab shows only this run.
        txtResult.Text = ""

        Select Case ActiveImportType
            Case ImportType.Invoices

                For Each FaveIvkeZEDI As Invoice In InvoicesList
                    ' A document whose ID was not collected by ImportStart_Click is skipped
                    ' without any log line.
                    If SelectedRecords.Contains(FaveIvkeZEDI.InvoiceID) Then

                        Dim iIDDodavatel As Integer = -1
                        Select Case ActiveDataSourceType
                            Case DataSourceType.Online
                                iIDDodavatel = cboDodavatel.SelectedItem.DataValue
                            Case DataSourceType.OfflineXML
                                iIDDodavatel = Partneri.UI.FindByICO(FaveIvkeZEDI.DistributorRegNo1)
                        End Select
                        Dim TypDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy = NETCore.Doklady.Vydane.Enums.Druhy.FakturaVystavena
                        ' The same rule as the grid: a value of zero or less becomes a correcting
                        ' document. It must match ReadInovices so that the existence check here
                        ' looks for the same document type.
                        If FaveIvkeZEDI.Value > 0 Then
                            TypDokladu = NETCore.Doklady.Vydane.Enums.Druhy.FakturaVystavena
                        Else
                            TypDokladu = NETCore.Doklady.Vydane.Enums.Druhy.OpravnyDoklad
                        End If

                        txtResult.AppendText("Import dokladu : " & FaveIvkeZEDI.Number & " " & TypDokladu.ToString & Chr(13) & Chr(10))
                        If iIDDodavatel > -1 Then
                            ' The existence check is repeated at import time, so a row checked
                            ' through CheckAll that already exists only produces a log line.
                            If Core.NETCore.Doklady.Prijate.Doklad.Exist(TypDokladu, iIDDodavatel, FaveIvkeZEDI.Number) = False Then

                                txtResult.AppendText("Nalezena vazba na dodavatele : " & Partneri.Partner.Nazev(iIDDodavatel) & Chr(13) & Chr(10))
                                Dim iIDMena As Integer = NETCore.WorldRegions.Currency.Currency.ID
                                Dim iIDMenaDokladu As Integer = NETCore.WorldRegions.Currency.GetCurrencyByISO(FaveIvkeZEDI.CurrencyOfPayment)

                                ' A currency code the system does not know (lookup result -1)
                                ' falls back to the home currency.
                                If iIDMenaDokladu = -1 Then iIDMenaDokladu = iIDMena

                                ' The buying rate for the document's currency and supplier is
                                ' passed both as the document rate and, later, as the rate of
                                ' every item.
                                Dim kurz As Core.[Shared].WorldRegions.ExchangeRates.ExchnageRate = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Nakupni, iIDMenaDokladu, iIDDodavatel)

                                ' Received on DateCreated, due on DatePayment, and DateUZP is used
                                ' for both tax date fields and for the booking year and month.
                                ' Centre, number and supplier come from the form and the invoice.
                                ' A return value above -1 means the document was created.
                                iIDDoklad = Core.NETCore.Doklady.Prijate.Doklad.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, TypDokladu, CInt(iIDDodavatel), Partneri.Partner.IDProstrednik(iIDDodavatel), CboStredisko.SelectedItem.DataValue, FaveIvkeZEDI.Number, FaveIvkeZEDI.DateCreated, FaveIvkeZEDI.DatePayment, FaveIvkeZEDI.DateUZP, FaveIvkeZEDI.DateUZP,
                                                        bZahranicniDodavatel, bPlatceDPH, False, FaveIvkeZEDI.DateUZP.Year, FaveIvkeZEDI.DateUZP.Month, iIDMenaDokladu, kurz.exRateBuy, kurz.exRateBuy)

                                If iIDDoklad > -1 Then

                                    Dim iPos As Integer = 1
                                    Dim Kod_Zbozi As String = ""
                                    Dim Mnozstvi As Double = 0.0
                                    Dim Cena As Double = 0.0
                                    Dim CenaCelkem As Double = 0.0

                                    For Each PolozkaDokladu As InvoiceItem In FaveIvkeZEDI.Items.Values
                                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(FaveIvkeZEDI.Count, iPos, "Probíhá import položky dokladu ...")
                                        ' Items are matched by group key by default. With
                                        ' chkCislaProduktu checked, the product key is used for
                                        ' both matching and the stored code.
                                        Kod_Zbozi = IIf(chkCislaProduktu.Checked = False, PolozkaDokladu.GroupKey, PolozkaDokladu.ProductKey)
                                        Mnozstvi = PolozkaDokladu.Quantity
                                        Dim iIDPolozkaDokladu As Integer = -1

                                        ' Without the converter, the product is looked up directly
                                        ' by code and mark. chkZkustiBezVyrobce is passed on to
                                        ' both lookups.
                                        If iMinicrosssCHECK = False Then
                                            ' neuzivat minicross
                                            iIDPolozkaDokladu = Produkty.Skupina.GetID(Kod_Zbozi, PolozkaDokladu.Mark, chkZkustiBezVyrobce.Checked)

                                        ElseIf iMinicrosssCHECK = True Then
                                            ' uzivat minicross
                                            Dim MiniItem As Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(Kod_Zbozi, iIDDodavatel, PolozkaDokladu.Mark, "", chkZkustiBezVyrobce.Checked)
                                            iIDPolozkaDokladu = MiniItem.IDSkupina
                                        End If

                                        ' The fallback to internal codes runs only when nothing
                                        ' was found and the product key differs from the group
                                        ' key, so the same code is never tried twice. VB's And
                                        ' evaluates all three operands, so the supplier setting is
                                        ' read for every item.
                                        If iIDPolozkaDokladu = -1 And PolozkaDokladu.ProductKey <> PolozkaDokladu.GroupKey And Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDDodavatel) Then
                                            ' polozka nebyla nalezena ani skupina neni shodna s kodem produktu, zkusime overit dle internich kodu
                                            iIDPolozkaDokladu = Produkty.Skupina.GetIDInternalCode(PolozkaDokladu.ProductKey)
                                        End If

                                        ' A missing unit price is derived from the total. For
                                        ' example, a total of 250 with quantity 10 gives a unit
                                        ' price of 25, and the with-VAT unit price is derived the
                                        ' same way. A zero quantity leaves both prices as they
                                        ' are.
                                        If PolozkaDokladu.UnitPriceAfterDiscount = 0 And PolozkaDokladu.TotalPriceAfterDiscount <> 0 And PolozkaDokladu.Quantity <> 0 Then
                                            PolozkaDokladu.UnitPriceAfterDiscount = (PolozkaDokladu.TotalPriceAfterDiscount / PolozkaDokladu.Quantity)
                                            PolozkaDokladu.UnitPriceAfterDiscountWithVAT = (PolozkaDokladu.TotalPriceAfterDiscountWithVAT / PolozkaDokladu.Quantity)
                                        End If

                                        ' A missing total is derived from the unit price. For
                                        ' example, a unit price of 12.5 with quantity 4 gives a
                                        ' total of 50. If both prices are zero, nothing changes.
                                        If PolozkaDokladu.TotalPriceAfterDiscount = 0 And PolozkaDokladu.UnitPriceAfterDiscount <> 0 And PolozkaDokladu.Quantity <> 0 Then
                                            PolozkaDokladu.TotalPriceAfterDiscount = (PolozkaDokladu.UnitPriceAfterDiscount * PolozkaDokladu.Quantity)
                                            PolozkaDokladu.TotalPriceAfterDiscountWithVAT = (PolozkaDokladu.UnitPriceAfterDiscountWithVAT * PolozkaDokladu.Quantity)
                                        End If

                                        Cena = PolozkaDokladu.UnitPriceAfterDiscount
                                        CenaCelkem = PolozkaDokladu.TotalPriceAfterDiscount

                                        'POZOR UPRAVA MNOZSTVI
                                        If Mnozstvi < 0 Then
                                            ' A negative quantity forces both prices negative,
                                            ' whatever sign the supplier sent. For example,
                                            ' quantity -2, unit 25 and total 50 become -25 and
                                            ' -50.
                                            Cena = (Math.Abs(Cena) * -1)
                                            CenaCelkem = (Math.Abs(CenaCelkem) * -1)
                                        End If

                                        ' For invoices, rounding happens after the sign rule and
                                        ' before the surcharge, so a surcharged price can end up
                                        ' with more than two decimals.
                                        Cena = Math.Round(Cena, 2)
                                        CenaCelkem = Math.Round(CenaCelkem, 2)

                                        ' The surcharge percentage comes from the supplier
                                        ' selected in the combo, not from the supplier resolved
                                        ' for this document.
                                        Dim PercentOvercharge As Double = Partneri.Dodavatel.Dodavatel.EDIPercentCharge(cboDodavatel.SelectedItem.DataValue)

                                        ' The surcharge is applied to the unit price and the total
                                        ' is rebuilt from the absolute quantity, so the sign stays
                                        ' with the price. For example, Cena -25 with 10% gives
                                        ' -27.5, and with quantity -2 the total is -27.5 × 2 =
                                        ' -55.
                                        If PercentOvercharge > 0 Then
                                            Cena = Cena * (1 + (PercentOvercharge / 100))
                                            CenaCelkem = (Cena * Math.Abs(Mnozstvi))
                                        End If

                                        ' The item type decides how the line is written. A text
                                        ' line (Polozka, 7) is created directly without a product,
                                        ' and 999 is skipped with no item and no log line. Any other
                                        ' type is first matched to an already stocked delivery note item.
                                        Select Case CType(PolozkaDokladu.ItemTypeID, Core.NETCore.Doklady.Vydane.Enums.TypPolozky)
                                            Case NETCore.Doklady.Vydane.Enums.TypPolozky.Polozka
                                                ' Standardni Polozka
                                                txtResult.AppendText("Import položky : " & Kod_Zbozi & IIf(iIDPolozkaDokladu = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)
                                                Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, bPlatceDPH, kurz.exRateBuy, Mnozstvi, Kod_Zbozi, PolozkaDokladu.Text, PolozkaDokladu.Mark, Cena, CenaCelkem)
                                            ' No item is created and no line is logged for this
                                            ' type, but iPos still advances, so progress counts
                                            ' every item.
                                            Case 999
                                            Case Else
                                                txtResult.AppendText("Import položky : " & Kod_Zbozi & IIf(iIDPolozkaDokladu = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)
                                                Dim cNumberOfStockDocument As String = PolozkaDokladu.StockDocumentNumber
                                                ' Looks for a delivery note item that was already
                                                ' stocked for this product, supplier and stock
                                                ' document number. A result above 0 means one was
                                                ' found and is linked instead of creating a new
                                                ' line.
                                                Dim iIDDeliveryNoteItem As Integer = PCL.EDIAutomater.GetDeliverNoteItemID(iIDPolozkaDokladu, iIDDodavatel, cNumberOfStockDocument)
                                                If iIDDeliveryNoteItem > 0 Then
                                                    txtResult.AppendText("INFORMACE: Položka je již naskladněna dodacím listem " & cNumberOfStockDocument & ". Položka bude propojena s fakturou." & Chr(13) & Chr(10))
                                                    ' The success message is written only when the link
                                                    ' call returns True. A failed link writes nothing
                                                    ' further and creates no item.
                                                    If PCL.EDIAutomater.ConnectDeliveryNoteItemToInvoice(iIDDeliveryNoteItem, iIDDoklad) = True Then
                                                        txtResult.AppendText("INFORMACE: Položka dodacího listu je nyní propojena s dokladem." & Chr(13) & Chr(10))
                                                    End If
                                                Else
                                                    ' This overload adds the product ID and the
                                                    ' Zbozi_Materialy display type. The item is created
                                                    ' even when the product was not found (ID -1), and
                                                    ' the log line above shows that case.
                                                    Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zbozi_Materialy, bPlatceDPH, kurz.exRateBuy, Mnozstvi, iIDPolozkaDokladu, Kod_Zbozi, PolozkaDokladu.Text, PolozkaDokladu.Mark, Cena, CenaCelkem, 0, 0, 0, "", True)
                                                End If

                                        End Select
                                        ' Counts processed items for the progress bar. It starts
                                        ' at 1, so the first item reports position 1.
                                        iPos += 1

                                    Next
                                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                                    ' Called once, after all items have been added, so the header
                                    ' totals include every line written above.
                                    NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iIDDoklad)

                                    ' Only documents created in this run are recorded. The log
                                    ' above already shows how each item was handled.
                                    iIDs.Add(iIDDoklad)
                                Else
                                    txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & Chr(13) & Chr(10))
                                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                                End If
                            Else

                                ' An existing document is reported and skipped as a whole; none of
                                ' its items are touched.
                                txtResult.AppendText("Doklad již v systému existuje" & Chr(13) & Chr(10))
                                txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                            End If
                        Else

                            ' Reached when the supplier could not be resolved (-1). In online mode
                            ' this cannot happen as long as a real supplier is selected.
                            txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & Chr(13) & Chr(10))
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))

                        End If

                    End If
                Next FaveIvkeZEDI
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
            ' Mirrors the invoice branch for delivery notes. Items are always stored with the
            ' Zbozi_Sklad display type, prices are not rounded, and the surcharge is applied
            ' before the sign rule.
            Case ImportType.DeliveryNote
                For Each dodaciList As DeliveryNote In DeliveryNotesList
                    If SelectedRecords.Contains(dodaciList.DeliveryNoteID) Then
                        txtResult.AppendText("Import dokladu : " & dodaciList.Number & " Dodací list" & Chr(13) & Chr(10))

                        Dim iIDDodavatel As Integer = -1
                        Select Case ActiveDataSourceType
                            Case DataSourceType.Online
                                iIDDodavatel = cboDodavatel.SelectedItem.DataValue
                            Case DataSourceType.OfflineXML
                                iIDDodavatel = Partneri.UI.FindByICO(dodaciList.DistributorRegNo1)
                        End Select

                        If iIDDodavatel > -1 Then
                            ' The existence check always uses the DodaciList type, the same one
                            ' ReadDeliveryNotes used for the grid.
                            If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, iIDDodavatel, dodaciList.Number) = False Then

                                Dim iIDMena As Integer = NETCore.WorldRegions.Currency.Currency.ID
                                Dim iIDMenaDokladu As Integer = NETCore.WorldRegions.Currency.GetCurrencyByISO(dodaciList.CurrencyOfPayment)
                                ' As for invoices, an unknown currency code falls back to the home
                                ' currency.
                                If iIDMenaDokladu = -1 Then iIDMenaDokladu = iIDMena
                                Dim kurz As Core.[Shared].WorldRegions.ExchangeRates.ExchnageRate = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Nakupni, iIDMenaDokladu, iIDDodavatel)

                                txtResult.AppendText("Nalezena vazba na dodavatele : " & Partneri.Partner.Nazev(iIDDodavatel) & Chr(13) & Chr(10))
                                ' Every date, including the booking year and month, comes from
                                ' DateCreated. Here the foreign flag means the document's currency
                                ' differs from the home currency, unlike the region-based flag
                                ' used for invoices.
                                iIDDoklad = Core.NETCore.Doklady.Prijate.Doklad.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo,
                                                                                   Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, iIDDodavatel,
                                                                                   Partneri.Partner.IDProstrednik(iIDDodavatel),
                                                                                   CboStredisko.SelectedItem.DataValue, dodaciList.Number,
                                                                                   dodaciList.DateCreated, dodaciList.DateCreated,
                                                                                   dodaciList.DateCreated, dodaciList.DateCreated,
                                                                                   IIf(iIDMena <> iIDMenaDokladu, True, False),
                                                                                   bPlatceDPH, False, dodaciList.DateCreated.Year, dodaciList.DateCreated.Month, iIDMenaDokladu, kurz.exRateBuy, kurz.exRateBuy)
                                If iIDDoklad > -1 Then
                                    Dim Kod_Zbozi As String = ""
                                    Dim Mnozstvi As Double = 0.0
                                    Dim Cena As Double = 0.0
                                    Dim CenaCelkem As Double = 0.0
                                    Dim iPos As Integer = 1

                                    For Each PolozkaDokladu As DeliveryNoteItem In dodaciList.Items.Values
                                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(dodaciList.Count, iPos, "Probíhá import položky dokladu ...")

                                        ' The same code choice as for invoices: group key by
                                        ' default, product key when chkCislaProduktu is checked.
                                        Kod_Zbozi = IIf(chkCislaProduktu.Checked = False, PolozkaDokladu.GroupKey, PolozkaDokladu.ProductKey)
                                        Mnozstvi = PolozkaDokladu.Quantity
                                        Dim iIDPolozkaDokladu As Integer = -1

                                        If iMinicrosssCHECK = False Then
                                            ' neuzivat minicross
                                            iIDPolozkaDokladu = Produkty.Skupina.GetID(Kod_Zbozi, PolozkaDokladu.Mark, chkZkustiBezVyrobce.Checked)
                                        ElseIf iMinicrosssCHECK = True Then
                                            ' The converter item is looked up by code, supplier
                                            ' and mark. Its IDSkupina becomes the product ID, and
                                            ' -1 means no match.
                                            Dim MiniItem As Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(Kod_Zbozi, iIDDodavatel, PolozkaDokladu.Mark, "", chkZkustiBezVyrobce.Checked)
                                            iIDPolozkaDokladu = MiniItem.IDSkupina
                                        End If

                                        ' The same internal-code fallback as for invoices, used
                                        ' only when nothing matched and the two keys differ.
                                        If iIDPolozkaDokladu = -1 And PolozkaDokladu.ProductKey <> PolozkaDokladu.GroupKey And Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDDodavatel) Then
                                            ' polozka nebyla nalezena ani skupina neni shodna s kodem produktu, zkusime overit dle internich kodu
                                            iIDPolozkaDokladu = Produkty.Skupina.GetIDInternalCode(PolozkaDokladu.ProductKey)
                                        End If

                                        ' Unlike the invoice branch, every delivery note item is
                                        ' logged before its prices are adjusted, whatever its
                                        ' type.
                                        txtResult.AppendText("Import položky : " & Kod_Zbozi & IIf(iIDPolozkaDokladu = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)

                                        ' The same price derivation as for invoices. For example,
                                        ' a total of 90 with quantity 3 gives a unit price of 30.
                                        If PolozkaDokladu.UnitPriceAfterDiscount = 0 And PolozkaDokladu.TotalPriceAfterDiscount <> 0 And PolozkaDokladu.Quantity <> 0 Then
                                            PolozkaDokladu.UnitPriceAfterDiscount = (PolozkaDokladu.TotalPriceAfterDiscount / PolozkaDokladu.Quantity)
                                            PolozkaDokladu.UnitPriceAfterDiscountWithVAT = (PolozkaDokladu.TotalPriceAfterDiscountWithVAT / PolozkaDokladu.Quantity)
                                        End If

                                        If PolozkaDokladu.TotalPriceAfterDiscount = 0 And PolozkaDokladu.UnitPriceAfterDiscount <> 0 And PolozkaDokladu.Quantity <> 0 Then
                                            PolozkaDokladu.TotalPriceAfterDiscount = (PolozkaDokladu.UnitPriceAfterDiscount * PolozkaDokladu.Quantity)
                                            PolozkaDokladu.TotalPriceAfterDiscountWithVAT = (PolozkaDokladu.UnitPriceAfterDiscountWithVAT * PolozkaDokladu.Quantity)
                                        End If

                                        Cena = PolozkaDokladu.UnitPriceAfterDiscount
                                        CenaCelkem = PolozkaDokladu.TotalPriceAfterDiscount

                                        ' The surcharge percentage again comes from the combo's
                                        ' supplier.
                                        Dim PercentOvercharge As Double = Partneri.Dodavatel.Dodavatel.EDIPercentCharge(cboDodavatel.SelectedItem.DataValue)

                                        ' The surcharge comes first and the total uses the signed
                                        ' quantity. For example, unit 25, quantity -2 and 10% give
                                        ' 27.5 and -55, and the sign rule below then makes the
                                        ' unit price -27.5.
                                        If PercentOvercharge > 0 Then
                                            Cena = Cena * (1 + (PercentOvercharge / 100))
                                            CenaCelkem = (Cena * Mnozstvi)
                                        End If

                                        'POZOR UPRAVA MNOZSTVI
                                        If Mnozstvi < 0 Then
                                            ' The sign rule runs last here, so both prices end up
                                            ' negative for a negative quantity, whether or not a
                                            ' surcharge was applied.
                                            Cena = (Math.Abs(Cena) * -1)
                                            CenaCelkem = (Math.Abs(CenaCelkem) * -1)
                                        End If
                                        ' Every delivery note item is created with the stock
                                        ' display type, even when the product ID is -1.
                                        Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zbozi_Sklad, bPlatceDPH, kurz.exRateBuy, Mnozstvi, iIDPolozkaDokladu, Kod_Zbozi, PolozkaDokladu.Text, PolozkaDokladu.Mark, Cena, CenaCelkem, 0, 0, 0, "", True)
                                        iPos += 1
                                    Next
                                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                                    NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iIDDoklad)

                                    iIDs.Add(iIDDoklad)
                                Else
                                    txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & Chr(13) & Chr(10))
                                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                                End If
                            Else
                                txtResult.AppendText("Doklad již v systému existuje" & Chr(13) & Chr(10))
                                txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                            End If
                        Else
                            txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & Chr(13) & Chr(10))
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                        End If

                    End If
                Next
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        End Select
    End Sub

    ''' <summary>
    ''' Downloads documents from the selected supplier's web service one day at a time and collects
    ''' them in the list for the chosen type. The Finally block always closes the client, ends the
    ''' progress display, marks the source as Online and rebuilds the grid. A status error empties
    ''' the lists first, while an exception keeps whatever days had already downloaded.
    ''' </summary>
    Private Sub GetONLINEData()
        Dim mainForm As NETCore.UserInterface.IMainForm = NETCore.UserInterface.MainForm.GetNew()
        mainForm.RaiseProgress(1, 1, "Inicializace webové služby")

        Dim Web2WS As Web2WSClient = Nothing
        DeliveryNotesList.Clear()
        InvoicesList.Clear()
        Dim iError As Boolean = False

        Try
            ' The client is created inside the Try so that a bad configuration lands in the Catch
            ' and shows the connection message.
            Web2WS = New Web2WSClient

            Dim loginData As Partneri.Dodavatel.Dodavatel.EDILoginData = Partneri.Dodavatel.Dodavatel.EDIGetLoginData(cboDodavatel.SelectedItem.DataValue)
            ' An https URL switches the binding to transport security; any other URL keeps the
            ' binding's configured mode. The cast assumes the configured binding is a
            ' BasicHttpBinding.
            If loginData.URL.ToString.ToLower.StartsWith("https") Then
                Dim binding As System.ServiceModel.BasicHttpBinding = Web2WS.Endpoint.Binding
                binding.Security.Mode = System.ServiceModel.BasicHttpSecurityMode.Transport
                Web2WS.Endpoint.Binding = binding
            End If

            ' The supplier's base URL is stored without the service file name, so the file name is
            ' appended here.
            Web2WS.Endpoint.Address = New System.ServiceModel.EndpointAddress(loginData.URL & "/web2ws.svc")

            ' Each call may take up to 15 seconds to send and 15 seconds to receive before it
            ' throws into the Catch.
            Web2WS.Endpoint.Binding.SendTimeout = TimeSpan.FromSeconds(15)
            Web2WS.Endpoint.Binding.ReceiveTimeout = TimeSpan.FromSeconds(15)
            Web2WS.Open()

            ' The result is not used. The call only makes a failing connection throw before any
            ' data requests are made.
            Web2WS.ServiceVersion()

            Dim sDatumOd As Date = dtDateFrom.Value
            Dim sDatumDo As Date = dtDateTo.Value
            ' Days counts whole days between the two picker values, and the loop includes both
            ' ends. For example, a range from the 1st to the 8th gives 7, which means 8 requests
            ' with progress shown as 1 of 8 up to 8 of 8.
            Dim datetimediff As Integer = (sDatumDo - sDatumOd).Days
            For currentDate As Integer = 0 To datetimediff Step 1
                Dim datumdotazu As Date = sDatumOd.AddDays(currentDate)
                mainForm.RaiseProgress(datetimediff + 1, currentDate + 1, "Stahuji data pro : " & Format(datumdotazu, "dd.MM.yyyy"))
                Select Case optionTypDokladu.CheckedItem.DataValue
                    Case ImportType.Invoices
                        ' From and to are the same day, so each request covers exactly one day.
                        Dim wsEDI As wsExportInvoicesResponse = Web2WS.ExportInvoices(loginData.Login, loginData.Pass, datumdotazu, datumdotazu)
                        If wsEDI.Status.Status = wsReponseStatus.OK Then
                            For Each FaktTmp As Invoice In wsEDI.Value
                                InvoicesList.Add(FaktTmp)
                            Next
                        Else
                            ' The first failing day stops the whole download. Exit Sub still runs
                            ' the Finally block, which clears both lists because iError is True.
                            iError = True
                            EdiOnlineError(wsEDI.Status.Status)
                            Exit Sub
                        End If

                    Case ImportType.DeliveryNote
                        Dim wsEDI As wsExportDeliveryNotesResponse = Web2WS.ExportDeliveryNotes(loginData.Login, loginData.Pass, datumdotazu, datumdotazu)
                        If wsEDI.Status.Status = wsReponseStatus.OK Then
                            For Each DLTmp As DeliveryNote In wsEDI.Value
                                DeliveryNotesList.Add(DLTmp)
                            Next
                        Else
                            iError = True
                            EdiOnlineError(wsEDI.Status.Status)
                            Exit Sub
                        End If


                End Select

            Next

        Catch ex As Exception
            ' Any exception, including one thrown partway through the loop, shows only this
            ' connection message. iError stays False, so days already downloaded remain in the
            ' list and still appear in the grid.
            MsgboxTranslated("Nastala chyba při pokusu o připojení k webové službě dodavatele. Zkontrolujte prosím správnost nastavení adresy URL.", MsgBoxStyle.Critical, Nothing, "")
        Finally
            If Not Web2WS Is Nothing Then
                ' A faulted channel is aborted because calling Close on it would throw.
                If Web2WS.State = System.ServiceModel.CommunicationState.Faulted Then Web2WS.Abort() Else Web2WS.Close()
            End If
            Web2WS = Nothing
            Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
            ' After a status error the grid is rebuilt from empty lists, so no partial download is
            ' shown.
            If iError = True Then
                InvoicesList.Clear()
                DeliveryNotesList.Clear()
            End If
            ' Set even after a failure, so any later Import resolves suppliers from the combo
            ' selection.
            ActiveDataSourceType = DataSourceType.Online
            Select Case optionTypDokladu.CheckedItem.DataValue
                Case ImportType.Invoices
                    ReadInovices()
                Case ImportType.DeliveryNote
                    ReadDeliveryNotes()
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Shows a message for each of the four listed failure statuses. Any other status shows
    ''' nothing, although the caller has already stopped the download.
    ''' </summary>
    Private Sub EdiOnlineError(ByVal status As wsReponseStatus)
        Select Case status
            Case wsReponseStatus.NeniNastavenExterniWebServisSDodavatelem
                MsgboxTranslated("Vámi vybraný dodavatel nemá aktivní výměnu dat pomoci EDI. Kontaktuje dodavatele.", MsgBoxStyle.Exclamation, Nothing, "")
            Case wsReponseStatus.ChybaLogin
                MsgboxTranslated("Zadané přihlašovací údaje jsou neplatné. Zkontrolujte nastavení.", MsgBoxStyle.Exclamation, Nothing, "")
            Case wsReponseStatus.NemaPravoNaImportToHotoTypuDokladu
                MsgboxTranslated("Nemáte oprávnění stahovat tento typ dokumentů pomoci EDI. Kontaktuje dodavatele.", MsgBoxStyle.Exclamation, Nothing, "")
            Case wsReponseStatus.Exception
                MsgboxTranslated("Webové služba pro výměnu dat ohlásila chybu. Kontaktuje dodavatele.", MsgBoxStyle.Critical, Nothing, "")
        End Select
    End Sub

    ''' <summary>
    ''' Opens the EDI settings of the selected supplier. Errors are ignored, for example when the
    ''' combo has no selected item.
    ''' </summary>
    Private Sub cboDodavatel_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            Partneri.Partner.GetNew.ShowSetting_EDI(cboDodavatel.SelectedItem.DataValue)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGetEdiOnline_Click(sender As Object, e As EventArgs) Handles btnGetEdiOnline.Click
        GetONLINEData()
    End Sub

    ''' <summary>
    ''' Changing which rows are highlighted can change the checked count through the toolbar
    ''' actions, so the buttons are re-evaluated.
    ''' </summary>
    Private Sub grd_AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' A click on a checkbox cell flips its value in code, then the import button is re-evaluated.
    ''' A cell whose value is neither True nor False is left unchanged.
    ''' </summary>
    Private Sub grd_ClickCell(sender As Object, e As ClickCellEventArgs) Handles grd.ClickCell
        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If
        End If
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Applies the grid layout each time a new DataTable is bound. It depends on the column names
    ''' set in ReadInovices and ReadDeliveryNotes, and any error, such as a missing column, is
    ''' ignored.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2

            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            ' This second AutoFitStyle assignment replaces ExtendLastColumn set above.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' ID is kept only for ImportStart_Click to read, and Exist only for grd_InitializeRow.
            grd.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit

            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""

            grd.DisplayLayout.Bands(0).Columns("CisloDokladu").Header.Caption = "Číslo dokladu"

            grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.Caption = "Typ dokladu"

            grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"

            grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"

            grd.DisplayLayout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
            grd.DisplayLayout.Bands(0).Columns("Prijemce").Header.Caption = "Příjemce"

            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum"

            grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = "Částka bez DPH"

            grd.DisplayLayout.Bands(0).Columns("CastkasDPH").Header.Caption = "Částka s DPH"

            ' Visible positions put the checkbox first and keep the document columns in a fixed
            ' order. Mena has no position set and falls wherever the grid places it.
            grd.DisplayLayout.Bands(0).Columns("Selected").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CisloDokladu").Header.VisiblePosition = 2
            grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.VisiblePosition = 3
            grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 4
            grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 5
            grd.DisplayLayout.Bands(0).Columns("Sklad").Header.VisiblePosition = 6
            grd.DisplayLayout.Bands(0).Columns("Prijemce").Header.VisiblePosition = 7
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 8
            grd.DisplayLayout.Bands(0).Columns("Castka").Header.VisiblePosition = 9
            grd.DisplayLayout.Bands(0).Columns("CastkasDPH").Header.VisiblePosition = 10

            grd.DisplayLayout.Bands(0).Columns("Mena").Width = 50
            grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(0).Columns("CastkasDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(0).Columns("CastkasDPH").Format = "# ### ##0.00"

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SetTlacitka runs first, so the buttons follow the new supplier even during Nacist. The
    ''' supplier's defaults for the converter and product-number checkboxes are applied only after
    ''' loading has finished.
    ''' </summary>
    Private Sub cboDodavatel_ValueChanged(sender As Object, e As EventArgs) Handles cboDodavatel.ValueChanged
        SetTlacitka()
        If Loaded = False Then Exit Sub
        ' The supplier's setting is copied directly into chkVypMinicross. Import then inverts that
        ' checkbox into iMinicrosssCHECK.
        Me.chkVypMinicross.Checked = Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(cboDodavatel.SelectedItem.DataValue)
        Me.chkCislaProduktu.Checked = Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(cboDodavatel.SelectedItem.DataValue)
    End Sub

    ''' <summary>
    ''' Runs once per bound row. Rows whose document already exists (Exist = 1) are greyed out and
    ''' struck through, and are disabled so the user cannot edit them.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloDokladu").Appearance.ForeColor = System.Drawing.Color.DimGray
            ' The document number cell explicitly turns strikeout off, so the number stays
            ' readable while the rest of the row is struck through.
            e.Row.Cells("CisloDokladu").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = System.Drawing.Color.DimGray
            ' A disabled row cannot be edited by clicking, but the toolbar's CheckAll can still
            ' set its Selected value.
            e.Row.Activation = Activation.Disabled
        End If
    End Sub

    ''' <summary>
    ''' Empties the shared lists when the form is disposed. A caller still holding the list returned
    ''' by IDs will see it emptied as well.
    ''' </summary>
    Private Sub ImportEDI_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IDs Is Nothing Then iIDs.Clear()
        If Not InvoicesList Is Nothing Then InvoicesList.Clear()
        If Not DeliveryNotesList Is Nothing Then DeliveryNotesList.Clear()
    End Sub

    Private Sub ImportEDI_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

#End Region

End Class
