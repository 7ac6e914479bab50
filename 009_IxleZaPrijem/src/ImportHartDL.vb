' Shows a dialog that loads one tab-separated delivery file for a single partner, shows it as a
' note with its items in a two-level grid, and creates received documents from the notes the user
' checks. The constructor calls Nacist, which fills the centre, currency, VAT-option and
' exchange-rate controls. Choosing a file runs FillDeliveryNotesFromFile, which rebuilds
' deliveryNotesFromFile and binds it to grd. The import button then passes the checked note
' numbers to Import, which reads the same list and the same controls. The Loaded flag keeps rate
' refreshes off while the currency list is being filled, and ImportDone decides the dialog result
' on close.
Imports Ixleza.Controls

''' <summary>
''' After a run, callers read IDs for the documents that run created. DialogResult is OK only once
''' the import button has been used.
''' </summary>
Public Class ImportHartDL

    ''' <summary>
    ''' Set from the constructor. Nacist fills the currency and VAT controls only when it is above
    ''' 0, while Import goes ahead for any value above -1, so 0 passes Import but not Nacist.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Kept False while CboMena1 is being filled, so CboMena1_ValueChanged returns early and
    ''' GetKurzy is not called for each intermediate value.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set True only by btn_ImportStart_Click and reset by Nacist. BtnClose_Click maps it to OK or
    ''' Cancel.
    ''' </summary>
    Private ImportDone As Boolean = False
    ''' <summary>
    ''' Header of one note read from the file, with its item lines. CisloDodacihoListu is the key
    ''' used everywhere else: in the existence check, the grid relation and the selection collection
    ''' passed to Import.
    ''' </summary>
    Public Class DeliveryNote
        Private _IdDodacihoListu As String
        Private _CisloDodacihoListu As String
        ''' <summary>
        ''' Kept as text because the file reader accumulates the running total in it line by line.
        ''' </summary>
        Private _CenaCelkem As String
        Private _Datum As Date
        ''' <summary>
        ''' Filled by FillDeliveryNotesFromFile from the received-document lookup. It decides
        ''' whether the grid row starts checked and whether it is shown struck out and disabled.
        ''' </summary>
        Private _Exist As Boolean
        Public Property IdDodacihoListu() As String
            Get
                Return _IdDodacihoListu
            End Get
            Set(ByVal Value As String)
                _IdDodacihoListu = Value
            End Set
        End Property
        Public Property CisloDodacihoListu() As String
            Get
                Return _CisloDodacihoListu
            End Get
            Set(ByVal Value As String)
                _CisloDodacihoListu = Value
            End Set
        End Property
        Public Property CenaCelkem() As String
            Get
                Return _CenaCelkem
            End Get
            Set(ByVal Value As String)
                _CenaCelkem = Value
            End Set
        End Property
        Public Property Datum() As Date
            Get
                Return _Datum
            End Get
            Set(ByVal Value As Date)
                _Datum = Value
            End Set
        End Property

        Public Property Exist() As Boolean
            Get
                Return _Exist
            End Get
            Set(ByVal Value As Boolean)
                _Exist = Value
            End Set
        End Property

        ''' <summary>
        ''' Untyped list; Import and the grid builder cast each element to DeliveryNoteItem in their
        ''' For Each loops.
        ''' </summary>
        Private _Items As ArrayList
        Public Property Items() As ArrayList
            Get
                Return _Items
            End Get
            Set(ByVal Value As ArrayList)
                _Items = Value
            End Set
        End Property

        ''' <summary>
        ''' Datum arrives as a String and is assigned to a Date property, so Visual Basic converts
        ''' it implicitly. The reader passes Now, which therefore makes a round trip through text.
        ''' </summary>
        Public Sub New(ByVal IdDodacihoListu As String, ByVal CisloDodacihoListu As String, ByVal CenaCelkem As String, ByVal Datum As String)
            Me.IdDodacihoListu = IdDodacihoListu
            Me.CisloDodacihoListu = CisloDodacihoListu
            Me.CenaCelkem = CenaCelkem
            Me.Datum = Datum
            ' Created here so the reader can add lines straight after construction without a null
            ' check.
            Me.Items = New ArrayList()
        End Sub

        Private Sub AddItem(ByVal item As DeliveryNoteItem)
            Me.Items.Add(item)
        End Sub
        Private Function GetItemsCount(ByVal item As DeliveryNoteItem) As Integer
            Return Me.Items.Count
        End Function

    End Class

    ''' <summary>
    ''' One line of the file. The reader fills Qty and Price from columns 3 and 5, and always passes
    ''' 0 for TaxRate and PriceTax.
    ''' </summary>
    Public Class DeliveryNoteItem
        Private _Id As Integer
        Private _StiCode As String
        Private _StiName As String
        Private _Qty As Double
        Private _TaxRate As Double
        Private _Price As Double
        Private _PriceTax As Double
        Private _Currency As String
        Private iIDPartner As Integer = -1
        Public Property Id() As Integer
            Get
                Return _Id
            End Get
            Set(ByVal Value As Integer)
                _Id = Value
            End Set
        End Property

        Public Property StiCode() As String
            Get
                Return _StiCode
            End Get
            Set(ByVal Value As String)
                _StiCode = Value
            End Set
        End Property
        Public Property StiName() As String
            Get
                Return _StiName
            End Get
            Set(ByVal Value As String)
                _StiName = Value
            End Set
        End Property

        Public Property Qty() As Double
            Get
                Return _Qty
            End Get
            Set(ByVal Value As Double)
                _Qty = Value
            End Set
        End Property

        Public Property TaxRate() As Double
            Get
                Return _TaxRate
            End Get
            Set(ByVal Value As Double)
                _TaxRate = Value
            End Set
        End Property
        Public Property Price() As Double
            Get
                Return _Price
            End Get
            Set(ByVal Value As Double)
                _Price = Value
            End Set
        End Property
        Public Property PriceTax() As Double
            Get
                Return _PriceTax
            End Get
            Set(ByVal Value As Double)
                _PriceTax = Value
            End Set
        End Property
        Public Property Currency() As String
            Get
                Return _Currency
            End Get
            Set(ByVal Value As String)
                _Currency = Value
            End Set
        End Property

        Public Sub New(ByVal Id As Integer, ByVal StiCode As String, ByVal StiName As String, ByVal Qty As Double, ByVal TaxRate As Double, ByVal Price As Double, ByVal PriceTax As Double, ByVal Currency As String)
            Me.Id = Id
            Me.StiCode = StiCode
            Me.StiName = StiName
            Me.Qty = Qty
            Me.TaxRate = TaxRate
            Me.Price = Price
            Me.PriceTax = PriceTax
            Me.Currency = Currency

        End Sub
    End Class

    ''' <summary>
    ''' Ids of the received documents created by the latest Import call. The list is cleared at the
    ''' start of each call, and only documents whose Create call returned an id above -1 are added.
    ''' </summary>
    Private iIDs As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Returns the field's own list instance, so callers see what a later Import adds or clears.
    ''' </summary>
    Public ReadOnly Property IDs As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property


    ''' <summary>
    ''' Cleared and refilled by FillDeliveryNotesFromFile and read by Import. Grid rows point back
    ''' to its entries only through the document number.
    ''' </summary>
    Public deliveryNotesFromFile As List(Of DeliveryNote) = New List(Of DeliveryNote)

    ''' <summary>
    ''' InitializeComponent must run before the caption and Nacist touch the controls. Nacist runs
    ''' here, so the lists and rates are ready before the form is shown.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner
        Me.IxlezaCaptionForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        Nacist()
    End Sub

    ''' <summary>
    ''' Resets the import state and fills the centre list with the session's centre preselected. For
    ''' a known partner it then fills the currency list with the partner's currency and fetches the
    ''' rate. Outside the CR region the VAT checkbox is enabled and is checked for VAT payers;
    ''' inside it is disabled and unchecked.
    ''' </summary>
    Private Sub Nacist()
        Try
            Core.NETCore.Strediska.UI.FillListOfStrediska(Me.CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            Me.btn_ImportStart.Visible = True
            Me.ImportDone = False
            ' With no partner, only the centre list and the button state are set up; the currency
            ' list stays empty and no rate is fetched.
            If iIDPartner > 0 Then

                Dim IDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)
                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.CR Then
                    ' Loaded is lowered around FillList so its ValueChanged events are ignored.
                    ' GetKurzy is then called once explicitly after the list is complete.
                    Loaded = False
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, IDMena, True, " ", -1, 1)
                    Loaded = True

                    ' A foreign partner that is a VAT payer starts with the checkbox ticked, but
                    ' the user can still change it.
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) Then
                        Me.ChkBezDPH.Checked = True
                        Me.ChkBezDPH.Enabled = True
                    Else
                        Me.ChkBezDPH.Checked = False
                        Me.ChkBezDPH.Enabled = True
                    End If
                    GetKurzy()
                Else
                    Loaded = False
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, IDMena, True, " ", -1, 1)
                    Loaded = True
                    Me.ChkBezDPH.Enabled = False
                    Me.ChkBezDPH.Checked = False
                    GetKurzy()
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Forces Loaded back to True even when FillList throws, so later currency changes
            ' still refresh the rates.
            Loaded = True
        End Try

    End Sub


    ''' <summary>
    ''' Takes the buy rate for the currency selected in CboMena1 and copies the same value into the
    ''' VAT rate field. If there is no selected item, the exception goes to the handler and both
    ''' fields keep their old values.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            Me.nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.KurzNaNakup, CboMena1.SelectedItem.DataValue, -1).exRateBuy
            Me.nm_KurzDPH.Value = Me.nm_Kurz.Value
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        End Try
    End Sub

    ''' <summary>
    ''' Enables the import button only while at least one grid row is checked. It is called after
    ''' every cell click.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                Me.btn_ImportStart.Enabled = True
            Else
                Me.btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        End Try
    End Sub

    ''' <summary>
    ''' Counts top-level grid rows whose Selected cell is True. Unlike btn_ImportStart_Click, it
    ''' does not skip rows hidden by filtering.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim i As Integer = 0
        Dim iSelectedCount As Integer = 0
        For i = 0 To Me.grd.Rows.Count - 1
            If Me.grd.Rows(i).Cells("Selected").Value = True Then
                iSelectedCount = iSelectedCount + 1
            End If
        Next
        Return iSelectedCount
    End Function

    ''' <summary>
    ''' Turns the file named in txtFilePath into exactly one DeliveryNote. The first line gives only
    ''' the document number, and each later line becomes an item. The note is then checked against
    ''' existing received documents and bound to grd as a DataSet of headers and items linked by
    ''' document number.
    ''' </summary>
    Private Sub FillDeliveryNotesFromFile()
        Dim bExist As Boolean = False
        Dim rowData As String()
        ' Advances only after a line is added, so a malformed line does not use up an item number.
        Dim itemId As Integer = 1

        ' Cleared before parsing. If parsing fails later, the list stays empty and the grid keeps
        ' its previous data source.
        deliveryNotesFromFile.Clear()

        Dim dataFilePath As String
        Dim deliveryNotesFromFileCount As Integer = 0
        dataFilePath = txtFilePath.Text
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 25, "Načítání hlaviček dodacích listů: ")

        ' Created outside the Try, so a failure opening the file is not passed to this method's
        ' handler, and the Finally that closes the parser does not run for it.
        Dim textFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(dataFilePath, System.Text.Encoding.UTF8)

        Dim NewDeliveryNote As DeliveryNote
        Try
        textFieldParser.TextFieldType = FileIO.FieldType.Delimited
        ' The delimiter is a single tab character.
        textFieldParser.Delimiters = New String() {"" & vbTab & ""}

        ' Only the first field of the first line is used. For "Dokument: 123 z dne: ..." midReturn
        ' returns "123".
        rowData = textFieldParser.ReadFields()
        ' The numeric arguments 1 and 0 are converted to the String parameters "1" and "0". The
        ' note date is the time of loading, not a date taken from the file.
        NewDeliveryNote = New DeliveryNote(IdDodacihoListu:=1, _
        CisloDodacihoListu:=midReturn("Dokument: ", " z dne:", rowData(0)), _
        CenaCelkem:=0, _
        Datum:=Now)
        ' Columns 0, 1, 3, 5 and 7 give the code, name, quantity, unit price and currency; other
        ' columns are ignored.
        Do While Not textFieldParser.EndOfData
            Try
                rowData = textFieldParser.ReadFields()
                NewDeliveryNote.Items.Add(New DeliveryNoteItem(Id:=itemId, _
                 StiCode:=rowData(0), _
                 StiName:=rowData(1), _
                 Qty:=CDbl(rowData(3)), _
                 TaxRate:=0, _
                 Price:=CDbl(rowData(5)), _
                 PriceTax:=0, _
                 Currency:=rowData(7)))
                ' The running total is kept as text and parsed back with CDbl on every line, so it
                ' follows the current culture's decimal separator. The quantity is read as a Double,
                ' the same as the item keeps: quantity 2.5 at price 12.50 adds 31.25.
                NewDeliveryNote.CenaCelkem = CDbl(NewDeliveryNote.CenaCelkem) + CDbl(rowData(3)) * CDbl(rowData(5))
                itemId = itemId + 1
            Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                Ixleza.Controls.UI.MsgboxTranslated("Chyba nacitani csv souboru ", MsgBoxStyle.OkOnly, Nothing, "")
            End Try
        Loop
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Exit Sub
        Finally
            ' Runs on the Exit Sub path too, so the file is released after a parse error.
            textFieldParser.Close()
        End Try

        'pridani dokladu
        deliveryNotesFromFile.Add(NewDeliveryNote)

        ' A note counts as existing when a received document of type Uvazek with the same number
        ' is already recorded for this partner.
        For Each ADeliveryNote As ImportHartDL.DeliveryNote In deliveryNotesFromFile
            If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Uvazek, iIDPartner, ADeliveryNote.CisloDodacihoListu) Then
                ADeliveryNote.Exist = True
            Else
                ADeliveryNote.Exist = False
            End If
        Next

        Dim dsData As DataSet = New DataSet("data")
        dsData.Tables.Add("DeliveryNotes")
        dsData.Tables.Add("DeliveryNotesItems")

        dsData.Tables("DeliveryNotes").Columns.Add("Selected", Type.GetType("System.Boolean"))
        ' Stored as 1 or 0 in the header table (grd_InitializeRow compares it with 1) but as
        ' Boolean in the item table.
        dsData.Tables("DeliveryNotes").Columns.Add("Exist", Type.GetType("System.Int32"))
        dsData.Tables("DeliveryNotes").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
        dsData.Tables("DeliveryNotes").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        dsData.Tables("DeliveryNotes").Columns.Add("Datum", Type.GetType("System.DateTime"))

        dsData.Tables("DeliveryNotesItems").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
        dsData.Tables("DeliveryNotesItems").Columns.Add("Kod", Type.GetType("System.String"))
        dsData.Tables("DeliveryNotesItems").Columns.Add("Nazev", Type.GetType("System.String"))
        ' A text column, so the Double quantity is stored as its string form.
        dsData.Tables("DeliveryNotesItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
        dsData.Tables("DeliveryNotesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        dsData.Tables("DeliveryNotesItems").Columns.Add("DPH", Type.GetType("System.String"))
        dsData.Tables("DeliveryNotesItems").Columns.Add("SazbaDPH", Type.GetType("System.Decimal"))
        dsData.Tables("DeliveryNotesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

        For Each ADeliveryNote As ImportHartDL.DeliveryNote In deliveryNotesFromFile
            Dim DeliveryNoteRow As DataRow = dsData.Tables("DeliveryNotes").NewRow
            ' Only notes not yet recorded start checked; existing ones start unchecked and are
            ' later disabled by grd_InitializeRow.
            DeliveryNoteRow("Selected") = IIf(ADeliveryNote.Exist = False, True, False)
            DeliveryNoteRow("Exist") = IIf(ADeliveryNote.Exist = True, 1, 0)
            DeliveryNoteRow("CisloDodacihoListu") = ADeliveryNote.CisloDodacihoListu
            DeliveryNoteRow("CenaCelkem") = Core.NETCore.Database.cSysnum(ADeliveryNote.CenaCelkem)
            DeliveryNoteRow("Datum") = ADeliveryNote.Datum
            dsData.Tables("DeliveryNotes").Rows.Add(DeliveryNoteRow)

            For Each ADeliveryNoteItem As ImportHartDL.DeliveryNoteItem In ADeliveryNote.Items
                Dim DeliveryNoteItemRow As DataRow = dsData.Tables("DeliveryNotesItems").NewRow
                DeliveryNoteItemRow("CisloDodacihoListu") = ADeliveryNote.CisloDodacihoListu
                DeliveryNoteItemRow("Kod") = ADeliveryNoteItem.StiCode
                DeliveryNoteItemRow("Nazev") = ADeliveryNoteItem.StiName
                DeliveryNoteItemRow("PocetKusu") = ADeliveryNoteItem.Qty
                ' Holds the item's unit price, not a line total. The DPH and SazbaDPH cells always
                ' receive 0 from the reader.
                DeliveryNoteItemRow("CenaCelkem") = Core.NETCore.Database.cSysnum(CStr(ADeliveryNoteItem.Price))
                DeliveryNoteItemRow("DPH") = Core.NETCore.Database.cSysnum(CStr(ADeliveryNoteItem.PriceTax))
                DeliveryNoteItemRow("SazbaDPH") = Core.NETCore.Database.cSysnum(CStr(ADeliveryNoteItem.TaxRate))
                DeliveryNoteItemRow("Exist") = False
                dsData.Tables("DeliveryNotesItems").Rows.Add(DeliveryNoteItemRow)
            Next
        Next
        ' The relation makes the items a child band (Bands(1)) under each header row. It requires
        ' unique numbers in the header table, which holds here because a file yields only one
        ' note.
        dsData.Relations.Add(dsData.Tables("DeliveryNotes").Columns("CisloDodacihoListu"), dsData.Tables("DeliveryNotesItems").Columns("CisloDodacihoListu"))
        ' Binding raises grd_InitializeLayout, which expects the column names above in both bands,
        ' and grd_InitializeRow once for each row.
        Me.grd.DataSource = dsData

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 100, "Dodací listy načteny.")
    End Sub

    ''' <summary>
    ''' For each loaded note whose number is a key in SelectedRecords, it creates a received
    ''' document header. It then adds one item per line, with the item group looked up in the
    ''' Minicross converter, and finally recalculates the document's amounts. Every outcome is
    ''' written to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Microsoft.VisualBasic.Collection)
        ' Cleared first, so IDs reflects only this run.
        iIDs.Clear()
        Dim iIDPrijateDoklady As Integer = -1
        txtResult.Text = ""

        For Each ADeliveryNote As ImportHartDL.DeliveryNote In deliveryNotesFromFile

            ' Collection.Contains tests keys; btn_ImportStart_Click uses the document number as
            ' text for the key.
            If SelectedRecords.Contains(ADeliveryNote.CisloDodacihoListu) Then
                txtResult.AppendText("Import dokladu : " & ADeliveryNote.CisloDodacihoListu & vbNewLine)

                If iIDPartner > -1 Then
                    'Kontrola zda byl doklad jiz naimportovan
                    If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Uvazek, iIDPartner, ADeliveryNote.CisloDodacihoListu) = False Then
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & vbNewLine)
                        Dim iIDMena As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                        Dim iIDMenaNaDoklady As Integer = CboMena1.SelectedItem.DataValue
                        ' A currency value of -1 falls back to Currency.ID.
                        If iIDMenaNaDoklady = -1 Then iIDMenaNaDoklady = iIDMena
                        Dim DoDPH As Boolean
                        ' Here the region comes from the partner's country, while Nacist uses the
                        ' partner's own region.
                        DoDPH = IIf(Core.NETCore.WorldRegions.Region.Region(Core.NETCore.Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.CR, True, False)
                        ' The document date is the note's date, which is the moment the file was
                        ' loaded. The other dates and the accounting year and month come from the
                        ' current time, with the rates taken from the two numeric fields.
                        iIDPrijateDoklady = Core.NETCore.Doklady.Prijate.Doklad.Create( _
                                    Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                    Core.NETCore.Doklady.Vydane.Enums.Druhy.Uvazek, _
                                    iIDPartner, _
                                    Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), _
                                    CboStredisko.SelectedItem.DataValue, _
                                    ADeliveryNote.CisloDodacihoListu, _
                                    ADeliveryNote.Datum, _
                                    Now, _
                                    Now, _
                                    Now, _
                                    DoDPH, _
                                    ChkBezDPH.Checked, _
                                    False, _
                                    Now.Year, _
                                    Now.Month, _
                                    iIDMenaNaDoklady, _
                                    CDbl(Me.nm_Kurz.Value), _
                                    CDbl(Me.nm_KurzDPH.Value))

                        ' Only a value above -1 counts as a created document; otherwise no items
                        ' are added and its id is not recorded.
                        If iIDPrijateDoklady > -1 Then
                            Dim i As Integer = 1
                            Dim mnozstvi As Double = 0
                            Dim CenaZaJedenKus As Double = 0
                            Dim Cena As Double = 0
                            ' Read once per document, not once per item.
                            Dim bUsePrefix As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim bUseBrand As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)
                            '**Import Polozek z dodacich souboru***************
                            For Each deliveryNoteItem As DeliveryNoteItem In ADeliveryNote.Items
                                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(ADeliveryNote.Items.Count, i, "Probíhá import položky dokladu ...")
                                Dim iIDSkupina As Integer = -1
                                Dim minicrossItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem
                                If bUseBrand Then

                                    minicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(deliveryNoteItem.StiCode, iIDPartner, "", "", False)
                                ElseIf bUsePrefix Then
                                    minicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(deliveryNoteItem.StiCode, iIDPartner, "", "", False)
                                Else

                                    minicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(deliveryNoteItem.StiCode, iIDPartner, "", "", False)
                                End If
                                ' An IDSkupina of -1 is reported as not found in the converter,
                                ' but it is still passed as text to CreateItem, so the item is
                                ' created anyway.
                                iIDSkupina = minicrossItem.IDSkupina
                                mnozstvi = CDbl(deliveryNoteItem.Qty)
                                CenaZaJedenKus = CDbl(Val(deliveryNoteItem.Price))

                                ' The line total is price times quantity: quantity 3 at price 12.5
                                ' gives 37.5.
                                Cena = CDbl(Val(deliveryNoteItem.Price * mnozstvi))

                                ' A negative quantity makes both amounts negative whatever the
                                ' price's sign. Quantity -2 at price 10 gives -10 and -20; at
                                ' price -10 it also gives -10 and -20.
                                If mnozstvi < 0 Then
                                    CenaZaJedenKus = Math.Abs(CenaZaJedenKus) * -1
                                    Cena = Math.Abs(Cena) * -1
                                End If

                                txtResult.AppendText("Import položky : č. " & CStr(i) & " " & deliveryNoteItem.StiCode & IIf(iIDSkupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)
                                ' Each item uses the same VAT checkbox and rate as the header, so
                                ' changing the controls between documents of one run would mix
                                ' values.
                                Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                iIDPrijateDoklady, _
                                                Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.NeaplikovatMarzi, _
                                                ChkBezDPH.Checked, _
                                                CDbl(Me.nm_Kurz.Value), _
                                                mnozstvi, _
                                                CStr(iIDSkupina), _
                                                deliveryNoteItem.StiCode, _
                                                deliveryNoteItem.StiName, _
                                                "", _
                                                CenaZaJedenKus, _
                                                Cena, _
                                                0, _
                                                0, _
                                                0, _
                                                "", _
                                                True)
                                i = i + 1
                            Next

                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                            ' Called once, after all items of the document have been added.
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iIDPrijateDoklady)
                            iIDs.Add(iIDPrijateDoklady)

                        Else
                            txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & vbNewLine)
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                        End If
                    Else
                        txtResult.AppendText("Doklad již v systému existuje" & vbNewLine)
                        txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                    End If
                Else
                    txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & vbNewLine)
                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                End If
            End If

        Next
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub


#Region "Grid"

    ''' <summary>
    ''' Extended row selection lets the CheckSelected and UnCheckSelected toolbar commands act on
    ''' several rows at once. AutoFitStyle is assigned twice, and the later None is the value that
    ''' stays.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).ColHeaderLines = 2

            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None



            ' Band 0 holds the note headers and band 1 their items, as set up by the DataRelation
            ' in FillDeliveryNotesFromFile.
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            Me.grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            Me.grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.Caption = "Číslo dokladu"
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dokladu"
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"

            Me.grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.VisiblePosition = 1
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Displays a total of 12345.6 as 12 345.60.
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            Me.grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            Me.grd.DisplayLayout.Bands(1).Columns("CisloDodacihoListu").Header.Caption = "Číslo dokladu"
            Me.grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací číslo"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header.Caption = "Počet kusů"
            Me.grd.DisplayLayout.Bands(1).Columns("DPH").Header.Caption = "DPH"
            Me.grd.DisplayLayout.Bands(1).Columns("SazbaDPH").Header.Caption = "Sazba DPH(%)"

            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25


            Me.grd.DisplayLayout.Bands(1).Columns("DPH").Hidden = True
            Me.grd.DisplayLayout.Bands(1).Columns("SazbaDPH").Hidden = True

            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        End Try

    End Sub

    ''' <summary>
    ''' Header rows whose note already exists are greyed, struck out and disabled, so the user
    ''' cannot check them by clicking. The strike-out is turned off on the number cell alone so the
    ''' number stays readable.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloDodacihoListu").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloDodacihoListu").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled

        End If


    End Sub

    ''' <summary>
    ''' CheckAll and UnCheckAll change every top-level row, including disabled existing notes. The
    ''' Selected variants change only rows highlighted in the grid. None of them refresh the import
    ''' button.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim iRows As Integer
        Select Case e.Tool.Key

            Case "CheckAll"
                'select all rows  
                For iRows = 0 To Me.grd.Rows.Count - 1
                    Me.grd.Rows(iRows).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                For iRows = 0 To Me.grd.Rows.Count - 1
                    Me.grd.Rows(iRows).Cells("Selected").Value = False
                Next

            Case "CheckSelected"
                For iRows = 0 To Me.grd.Selected.Rows.Count - 1
                    Me.grd.Selected.Rows(iRows).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                For iRows = 0 To Me.grd.Selected.Rows.Count - 1
                    Me.grd.Selected.Rows(iRows).Cells("Selected").Value = False
                Next

        End Select
    End Sub

#End Region
#Region "Zakladka Import"
    Private Sub CboMena1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        ' Ignores the events raised while Nacist fills the list; Nacist calls GetKurzy itself
        ' afterwards.
        If Loaded = False Then Exit Sub

        GetKurzy()

    End Sub
    ''' <summary>
    ''' Collects checked, unfiltered top-level rows keyed by document number and runs Import. It
    ''' then marks the import as done, hides the start button so it cannot run twice, and switches
    ''' to the result tab. A duplicate key in Collection.Add would throw and go to the handler
    ''' before Import runs.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click
        Try
            Dim iRows As Integer = 0
            Dim RecordsCollection As New Microsoft.VisualBasic.Collection

            iRows = 0
            For iRows = 0 To Me.grd.Rows.Count - 1
                If Me.grd.Rows(iRows).Cells("Selected").Value = True And Me.grd.Rows(iRows).IsFilteredOut = False Then
                    RecordsCollection.Add(Me.grd.Rows(iRows).Cells("CisloDodacihoListu").Value, CStr(Me.grd.Rows(iRows).Cells("CisloDodacihoListu").Value))
                End If
            Next

            Import(RecordsCollection)
            ImportDone = True
            Me.btn_ImportStart.Visible = False
            Me.Main.Tabs(1).Selected = True
            Me.txtResult.Focus()
            Me.txtResult.SelectionLength = 0

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally

        End Try

    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' OK means an import run took place, even when it created no documents.
        Select Case Me.ImportDone
            Case False : Me.DialogResult = DialogResult.Cancel
            Case True : Me.DialogResult = DialogResult.OK
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the checkbox value directly on click, so one click is enough to change a row's mark;
    ''' the button state is then recalculated.
    ''' </summary>
    Private Sub grd_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles grd.ClickCell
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
    ''' Filter index 2 preselects "All files". If the dialog is cancelled but the text box already
    ''' holds a path, that previous file is loaded again.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click
        Dim filePath As String
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            filePath = openFileDialog1.FileName
            txtFilePath.Text = filePath
        End If
        If txtFilePath.Text.Length > 0 Then
            FillDeliveryNotesFromFile()
        End If
    End Sub
    ''' <summary>
    ''' Returns the text between the first and last markers, with every occurrence of either marker
    ''' removed by Replace. If a marker is missing, IndexOf gives -1, Substring throws, and the
    ''' error is swallowed, so the result is whatever was assigned before (Nothing if nothing was).
    ''' </summary>
    Public Function midReturn(ByVal first As String, ByVal last As String, ByVal total As String) As String
        Dim part As String

        ' With an empty last marker, this branch sets the result. The later Replace with an empty
        ' string then throws, so this value is what is returned: first "B" on "ABC" gives "BC".
        If last.Length < 1 Then
            'if don't put in an ending string
            part = total.Substring(total.IndexOf(first))
        End If
        ' With an empty first marker, this value is returned for the same reason: last "C" on
        ' "ABC" gives "AB".
        If first.Length < 1 Then
            'if don't put in a first string
            part = total.Substring(0, total.IndexOf(last))
        End If
        Try
            part = total.Substring(total.IndexOf(first), total.IndexOf(last) - total.IndexOf(first)).Replace(first, "").Replace(last, "")
        Catch e As Exception

        End Try
        Return part
    End Function

#End Region

End Class
