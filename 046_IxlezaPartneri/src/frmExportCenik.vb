''' <summary>
''' Exports a customer's sale prices for warehouse cards to a CSV file the user picks, with the
''' export options stored per partner as XML. The constructor resolves the partner (a branch is
''' replaced by its seat), fills the brand list, restores the saved options and then sets which
''' controls are enabled. The OK button saves the options and starts a background process. Its
''' DoWork handler runs up to two SQL sections, one for level-1 group cards and one for their child
''' products, and prices the rows in batches of 50 before writing them. The fields iFile and iCount
''' are shared between the UI thread handlers and DoWork, and ReportProgress uses iCount to scale
''' the progress bar.
''' </summary>
Public Class frmExportCenik


#Region "Common"


    ''' <summary>
    ''' Partner whose prices and stored configuration are used, and -1 until the constructor runs.
    ''' When the constructor gets a branch, this holds the seat and iIDPrijemce holds the branch;
    ''' otherwise iIDPrijemce stays -1. Both are passed together to every pricing call.
    ''' </summary>
    Private iIDPartner As Int32 = -1
    Private iIDPrijemce As Int32 = -1

    Private Loaded As Boolean = False


    ''' <summary>
    ''' The defaults set here come before ConfigurationLoad so that saved values override them, and
    ''' they stay in place when no configuration is stored. LoadBrandsList must run before
    ''' ConfigurationLoad, because saved brands are only checked if a list item with that key
    ''' already exists. SetButtonLayout runs last so the enabled states match the restored options.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Int32)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte jakýkoli inicializační kód po volání InitializeComponent().

        iIDPartner = IDPartner

        'jedná se o provozovnu
        If Core.NETCore.Partneri.Partner.JeProvozovna(IDPartner) = True Then
            ' For a branch the seat takes over as the pricing partner and owner of the
            ' configuration, and the branch is kept as the recipient.
            iIDPartner = Core.NETCore.Partneri.Partner.IDSidla(IDPartner)
            'ID provozovny která je na kartě nastaveno jako odběratel
            iIDPrijemce = IDPartner
        End If

        ' Uses the ID as passed, so the caption shows the branch name for a branch, while the file
        ' name in BtnOK_Click uses the seat's name from iIDPartner.
        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDPartner)

        Dim iCurrency As Int32 = Core.NETCore.Partneri.Partner.IDCurrency(IDPartner)

        ' ChkCiziMena is never written by ConfigurationSave, so it is checked each time the form
        ' opens. The other two defaults can be overridden by the saved XML.
        chkExportArchivace.Checked = True


        ChkCiziMena.Checked = True

        chkExportProdukty.Checked = True


        LoadBrandsList()
        ConfigurationLoad()
        SetButtonLayout()
        Loaded = True

    End Sub

    ''' <summary>
    ''' Proposes a file name of the form "Ceník - dd_MM_yyyy - partner name". iFile is cleared first
    ''' so that cancelling the dialog leaves it empty and nothing starts. The options are saved
    ''' before the export starts, so they persist even if the export later fails.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim sfd As New SaveFileDialog
        sfd.FileName = "Ceník - " & Format(Now, "dd_MM_yyyy") & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        sfd.Filter = "Soubory text CSV odděleno středníkem - UTF8 (*.csv)|*.csv"
        iFile = ""
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            iFile = sfd.FileName
        End If
        If iFile.Length > 0 Then
            ConfigurationSave()
            ' A new process object is created on each click. Because bg is declared WithEvents,
            ' assigning it moves the Handles bindings below to the new instance.
            bg = New Core.NETCore.ThreadProcessing.LocalProcess("", 0, Core.NETCore.ThreadProcessing.LocalProcess.ResultTypes.NoResult, True, True, Core.NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.High, "Export ceníku odběratele")
            ' DoWork does not read the argument passed here; it takes the partner and the options
            ' from the form fields and controls.
            bg.Start(iIDPartner)
        End If
    End Sub

    ''' <summary>
    ''' Target path chosen in BtnOK_Click and opened by bg_DoWork. An empty value means no export
    ''' was started.
    ''' </summary>
    Dim iFile As String = ""

    Private WithEvents bg As Core.NETCore.ThreadProcessing.LocalProcess

    ''' <summary>
    ''' Locks the option panel and the OK and Storno buttons while the export runs, since DoWork
    ''' reads checkbox, list and text box states directly during the run. The maximum of 100 is
    ''' temporary; the first progress report replaces it with iCount.
    ''' </summary>
    Private Sub bg_AsyncOperationBegin() Handles bg.AsyncOperationBegin
        BtnOK.Enabled = False
        btnStop.Enabled = True
        BtnStorno.Enabled = False
        pnContrlos.Enabled = False
        lblProgress.Visible = True
        pgExport.Visible = True
        lblProgress.Text = "Příprava"
        lblProgress.Visible = True
        pgExport.Maximum = 100
        pgExport.Value = 0
        pgExport.Visible = True
    End Sub
    ''' <summary>
    ''' Reverses every change made in AsyncOperationBegin, so the form can run another export.
    ''' </summary>
    Private Sub bg_AsyncOperationEnd() Handles bg.AsyncOperationEnd
        BtnOK.Enabled = True
        btnStop.Enabled = False
        BtnStorno.Enabled = True
        pnContrlos.Enabled = True
        lblProgress.Visible = False
        pgExport.Visible = False

    End Sub

    ''' <summary>
    ''' Row count of the query currently being exported. It is recomputed at the start of each
    ''' section, so the progress bar restarts its scale between groups and products.
    ''' </summary>
    Private iCount As Int32 = 0
    ''' <summary>
    ''' Writes the header line, then the optional groups section, then the optional products
    ''' section, into one file. StreamWriter with append False replaces any existing file. In each
    ''' section the SQL is built from the options, the rows are counted, and the rows are then read
    ''' and priced 50 at a time. Rows are written only when both CenaProdejni and RabatCelkem are
    ''' above zero. The Finally block closes the reader, the command and the writer after success,
    ''' error or cancel, so rows already written stay in the file.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim cmd As New System.Data.SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
        Dim SW As New System.IO.StreamWriter(iFile, False, System.Text.Encoding.UTF8)
        Try
            SW.WriteLine(Core.NETCore.Partneri.Dodavatel.PriceListItem.ComaDelimitedStringHeader)
            '   Export karet skupin - katalogové karty
            Dim MenaKurz As Boolean = Core.Setting.SettingForMenaKurz.RateDivide
            ' Groups section: one row per level-1 card in SKLAD_Produkty. Its stock is the sum
            ' over all child products' SKLAD_Karty rows of MJ_FIFO minus reservations, or 0.00
            ' when there are none.
            If chkExportSkupiny.Checked = True Then
                bg.DoWorkReportProgress(0)
                ' Optional fragments are spliced in with IIf. chkPouzeKartySDodavatelem keeps only
                ' groups that have at least one child row (Pocet not null), and an unchecked
                ' chkExportArchivace drops archived groups.
                Dim sSql As String = "" & vbLf & _
            "SELECT	Skupiny.ID as IDSkupina , " & vbLf & _
            "				Skupiny.ExportCenik_Skupiny, " & vbLf & _
            "		        Skupiny.Kod_Zbozi as CisloSkupiny, " & vbLf & _
            "		        Skupiny.TecDoc_BrandName as Vyrobce, " & vbLf & _
            "		        Skupiny.TecDoc_BrandID as TecDocID, " & vbLf & _
            "		        SKLAD_CIS_Nazvy.Nazev , " & vbLf & _
            "               SKLAD_CIS_Sortimenty.Nazev as Sortiment, " & vbLf & _
            "               SKLAD_CIS_Produktoveskupiny.Nazev as ProduktSkupina, " & vbLf & _
            "		        isnull(SKLAD_Karty.MJSkladem,0.00) as MJSkladem  " & vbLf & _
            "FROM	    SKLAD_Produkty Skupiny with (nolock) " & vbLf & _
            "		        LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev  " & vbLf & _
            "		        LEFT JOIN (SELECT SKLAD_Produkty.ID_Parent as ID_Skupina, sum((MJ_FIFO - isnull(MJ_Rezervace,0.00))) as MJSkladem " & _
                                "FROM  SKLAD_Karty with (nolock) JOIN SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                                "GROUP BY SKLAD_Produkty.ID_Parent) SKLAD_Karty " & _
                                "ON SKLAD_Karty.ID_Skupina = Skupiny.ID " & vbLf & _
            "		        LEFT JOIN SKLAD_CIS_Sortimenty with (nolock) ON SKLAD_CIS_Sortimenty.ID = Skupiny.ID_Sortiment  " & vbLf & _
            "		        LEFT JOIN SKLAD_CIS_Produktoveskupiny with (nolock) ON SKLAD_CIS_Produktoveskupiny.ID = Skupiny.ID_Podskupina " & vbLf & _
            "		        LEFT JOIN (SELECT ID_Parent, COUNT(ID) AS Pocet FROM SKLAD_Produkty with (nolock) GROUP BY ID_Parent) SKLAD_Produkty_Pocet ON SKLAD_Produkty_Pocet.ID_Parent = Skupiny.ID " & vbLf & _
            "WHERE	Skupiny.ID_Level=1 " & IIf(chkPouzeKartySDodavatelem.Checked, " AND SKLAD_Produkty_Pocet.Pocet IS NOT NULL ", "") & "  " & vbLf & _
            "		        " & IIf(chkExportArchivace.Checked = False, " AND Isnull(Skupiny.Archivace,0)=0  ", " ") & " " & vbLf & _
            "               "

                ' The brand option wraps the query as derived table DTBL and ORs one parameter per
                ' checked brand. With two brands checked the filter is " Vyrobce=@Vyrobce0  OR
                ' Vyrobce=@Vyrobce1 ". The parameters go onto cmd itself, so the count query and
                ' the main query both carry them.
                If optSkupiny_NastaveniVyrobcu.Checked Then
                    Dim sBrandWhere As String = ""
                    Dim Pocet As Int32 = 0
                    For Each it As Infragistics.Win.UltraWinListView.UltraListViewItem In lstBrands.CheckedItems
                        If Pocet = 0 Then
                            sBrandWhere &= " Vyrobce=@Vyrobce" & Pocet & " "
                        Else
                            sBrandWhere &= " OR Vyrobce=@Vyrobce" & Pocet & " "
                        End If
                        cmd.Parameters.AddWithValue("@Vyrobce" & Pocet, it.Key)
                        Pocet += 1
                    Next
                    ' With no brand checked, no filter is added and every brand is exported.
                    If sBrandWhere.Length > 0 Then
                        sSql = "SELECT * FROM (" & sSql & ") DTBL WHERE " & sBrandWhere
                    End If
                ElseIf optSkupiny_NastaveniKaret.Checked Then
                    ' Card-settings option: only groups whose ExportCenik_Skupiny flag is 1.
                    sSql = "SELECT * FROM (" & sSql & ") DTBL WHERE ExportCenik_Skupiny=1 "
                End If

                'Vypocet Poctu vsech skupin
                cmd.CommandText = "SELECT Count(*) FROM (" & sSql & ") DTBL "
                ' The count wraps the same SQL, with the same parameters, so it matches the rows
                ' read next. Appending "" before Val turns a null result into 0.
                iCount = Val(cmd.ExecuteScalar & "")
                cmd.CommandText = sSql
                cmd.Connection = Core.NETCore.Database.Connection
                reader = cmd.ExecuteReader
                Dim iPocitadlo As Int32 = 0

                ' vIDSkupina holds the IDs of the current batch. SortedItem keys the built items
                ' by group ID so that price results can be matched back to them. SortedList.Add
                ' throws if the same ID arrives twice within a batch.
                Dim vIDSkupina As New List(Of Int32)
                Dim SortedItem As New SortedList(Of Int32, Core.NETCore.Partneri.Dodavatel.PriceListItem)
                While reader.Read
                    vIDSkupina.Add(reader("IDSkupina"))
                    ' Stock goes into the item only when chkExportStavSkladu is checked; otherwise
                    ' 0 is exported.
                    SortedItem.Add(reader("IDSkupina"), New Core.NETCore.Partneri.Dodavatel.PriceListItem(reader("IDSkupina"), _
                                                            Trim(reader("CisloSkupiny") & ""), _
                                                            IIf(chkExportStavSkladu.Checked = True, Core.NETCore.Database.cSysnum(reader("MJSkladem") & ""), 0), _
                                                            Trim(reader("Nazev") & ""), Trim(reader("Vyrobce") & ""), Trim(reader("Sortiment") & ""), Trim(reader("ProduktSkupina") & ""), txtBrandGroup.Text))



                    ' Every 50th row prices the batch. GetPriorizedProducts2 resolves the group
                    ' IDs for the session's warehouse, and Zakaznika.Cena prices them for the
                    ' partner and recipient. The result is iterated 1-based, and each entry is
                    ' matched back through its IDSkupina.
                    If vIDSkupina.Count = 50 Then
                        Dim ListOfProduct As Core.NETCore.Produkty.Produkt.PriorizedProducts = Core.NETCore.Produkty.Produkt.GetPriorizedProducts2(vIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                        Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPriceResult = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDPartner, iIDPrijemce, ListOfProduct.ToCollection, False)
                        For i As Int32 = 1 To Cena.Count
                            ' Each result's IDSkupina must be a key of the current batch;
                            ' otherwise the SortedList indexer throws and the error handler ends
                            ' the export.
                            SortedItem(Cena(i).IDSkupina).Cena = Cena(i)
                            ' With ChkCiziMena checked, CenaProdejni and CenaPultova are
                            ' overwritten with their Cizi counterparts before the filter and the
                            ' CSV line read them.
                            If ChkCiziMena.Checked = True Then
                                SortedItem(Cena(i).IDSkupina).Cena.CenaProdejni = SortedItem(Cena(i).IDSkupina).Cena.CenaProdejniCizi
                                SortedItem(Cena(i).IDSkupina).Cena.CenaPultova = SortedItem(Cena(i).IDSkupina).Cena.CenaPultovaCizi

                                ' PriplatkyPrint is filled only when chkExportPriplatky is
                                ' checked, from PriplatkyCizi or Priplatky depending on
                                ' ChkCiziMena.
                                If chkExportPriplatky.Checked = True Then
                                    SortedItem(Cena(i).IDSkupina).Cena.PriplatkyPrint = SortedItem(Cena(i).IDSkupina).Cena.PriplatkyCizi
                                End If
                            Else
                                SortedItem(Cena(i).IDSkupina).Cena.CenaProdejni = SortedItem(Cena(i).IDSkupina).Cena.CenaProdejni
                                SortedItem(Cena(i).IDSkupina).Cena.CenaPultova = SortedItem(Cena(i).IDSkupina).Cena.CenaPultova

                                If chkExportPriplatky.Checked = True Then
                                    SortedItem(Cena(i).IDSkupina).Cena.PriplatkyPrint = SortedItem(Cena(i).IDSkupina).Cena.Priplatky
                                End If

                            End If
                        Next


                        ' SortedList.Values enumerates in ascending key order, so within each
                        ' batch the rows are written sorted by group ID rather than in reader
                        ' order.
                        For Each it As Core.NETCore.Partneri.Dodavatel.PriceListItem In SortedItem.Values
                            If it.Cena.CenaProdejni > 0 And it.Cena.RabatCelkem > 0 Then
                                SW.WriteLine(it.ComaDelimitedString)
                            End If
                        Next
                        ' The batch is cleared after writing so the next 50 rows start fresh.
                        vIDSkupina.Clear()
                        SortedItem.Clear()
                        bg.DoWorkReportProgress(iPocitadlo, "Export ceníku pro skupiny")
                    End If

                    ' Cancellation is checked once per row. Leaving the loop here keeps the partly
                    ' filled batch, which the block after the loop still prices and writes.
                    If bg.CancelPending = True Then
                        Exit While
                    End If
                    ' Counts rows read and is incremented after the batch check. The first full
                    ' batch therefore reports 49 and the second 99, against iCount as the maximum.
                    iPocitadlo += 1

                End While
                reader.Close()

                ' Remainder batch. For 120 rows, two batches of 50 are written inside the loop and
                ' the last 20 are written here.
                If vIDSkupina.Count > 0 Then
                    Dim ListOfProduct As Core.NETCore.Produkty.Produkt.PriorizedProducts = Core.NETCore.Produkty.Produkt.GetPriorizedProducts2(vIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                    Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPriceResult = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDPartner, iIDPrijemce, ListOfProduct.ToCollection, False)
                    For i As Int32 = 1 To Cena.Count
                        SortedItem(Cena(i).IDSkupina).Cena = Cena(i)
                        If ChkCiziMena.Checked = True Then
                            SortedItem(Cena(i).IDSkupina).Cena.CenaProdejni = SortedItem(Cena(i).IDSkupina).Cena.CenaProdejniCizi
                            SortedItem(Cena(i).IDSkupina).Cena.CenaPultova = SortedItem(Cena(i).IDSkupina).Cena.CenaPultovaCizi

                            If chkExportPriplatky.Checked = True Then
                                SortedItem(Cena(i).IDSkupina).Cena.PriplatkyPrint = SortedItem(Cena(i).IDSkupina).Cena.PriplatkyCizi
                            End If
                        Else
                            SortedItem(Cena(i).IDSkupina).Cena.CenaProdejni = SortedItem(Cena(i).IDSkupina).Cena.CenaProdejni
                            SortedItem(Cena(i).IDSkupina).Cena.CenaPultova = SortedItem(Cena(i).IDSkupina).Cena.CenaPultova

                            If chkExportPriplatky.Checked = True Then
                                SortedItem(Cena(i).IDSkupina).Cena.PriplatkyPrint = SortedItem(Cena(i).IDSkupina).Cena.Priplatky
                            End If
                        End If
                    Next
                    For Each it As Core.NETCore.Partneri.Dodavatel.PriceListItem In SortedItem.Values
                        If it.Cena.CenaProdejni > 0 And it.Cena.RabatCelkem > 0 Then
                            SW.WriteLine(it.ComaDelimitedString)
                        End If
                    Next
                    vIDSkupina.Clear()
                    SortedItem.Clear()
                    bg.DoWorkReportProgress(iPocitadlo, "Export ceníku pro skupiny")
                End If

            End If

            '   Export karet produktů - karty dodavatelů
            If chkExportProdukty.Checked = True Then
                ' Products section: one row per pair of a level-1 group and a child product,
                ' because of the LEFT JOIN on ID_Parent together with the final "Produkty.ID is
                ' not null". Stock is summed per product. Dodavatel is Eshop_IndivDodText when
                ' Eshop_IndivDod is 1, else the supplier's non-empty JeDodavatel_ZkratkaEshop,
                ' else the group's brand name.
                bg.DoWorkReportProgress(0)
                ' The WHERE clause is a chain of fragments that each end in AND, closed by
                ' "Produkty.ID is not null", so any optional fragment can be left out without
                ' breaking the syntax. The card-settings option requires ExportCenik_Produkty=1,
                ' and chkProdukty_DodavatelSkrytKdyzNeni requires the supplier's
                ' ExportovatCenik=1.
                Dim sSql As String = "" & vbLf & _
            "SELECT	Skupiny.ID as IDSkupina , " & vbLf & _
            "               Produkty.ID as IDProdukt, " & vbLf & _
            "		        Skupiny.Kod_Zbozi as CisloSkupiny, " & vbLf & _
            "		        Produkty.Kod_Zbozi as CisloProduktu, " & vbLf & _
            "		        Skupiny.TecDoc_BrandName as Vyrobce, " & vbLf & _
            "		        Skupiny.TecDoc_BrandID as TecDocID, " & vbLf & _
            "		        SKLAD_CIS_Nazvy.Nazev , " & vbLf & _
            "               SKLAD_CIS_Sortimenty.Nazev as Sortiment, " & vbLf & _
            "               SKLAD_CIS_Produktoveskupiny.Nazev as ProduktSkupina, " & vbLf & _
            "		        isnull(SKLAD_Karty.MJSkladem,0.00) as MJSkladem , " & vbLf & _
            "			isnull((CASE WHEN ISNULL(Produkty.Eshop_IndivDod,0) = 1 THEN Produkty.Eshop_IndivDodText ELSE CASE WHEN isnull(Dodavatele.JeDodavatel_ZkratkaEshop,'') != '' THEN Dodavatele.JeDodavatel_ZkratkaEshop ELSE Skupiny.TecDoc_BrandName END END),'') as Dodavatel, " & vbLf & _
            "		        isnull(Dodavatele.ExportovatCenik,0) as DodExportCenik, " & vbLf & _
            "		        isnull(Dodavatele.JeDodavatel_IndivObjednavky,0) as DodIndivObjednavky , " & vbLf & _
            "		        isnull(JeDodavatel_SkrytKdyzNeni_Eshop,0) as SkrytKdyzNeni " & vbLf & _
            "FROM	    SKLAD_Produkty Skupiny with (nolock) " & vbLf & _
            "		        LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev  " & vbLf & _
            "		        LEFT JOIN SKLAD_Produkty Produkty with (nolock) ON Skupiny.ID = Produkty.ID_Parent  " & vbLf & _
            "		        LEFT JOIN (SELECT ID_Produkt, sum((MJ_FIFO - isnull(MJ_Rezervace,0.00))) as MJSkladem FROM  SKLAD_Karty with (nolock) GROUP BY ID_Produkt) SKLAD_Karty ON SKLAD_Karty.ID_Produkt = Produkty.ID " & vbLf & _
            "		        LEFT JOIN SYSTEM_Kontakty Dodavatele with (nolock) ON Dodavatele.ID=Produkty.ID_Dodavatel  " & vbLf & _
            "		        LEFT JOIN SKLAD_CIS_Sortimenty with (nolock) ON SKLAD_CIS_Sortimenty.ID = Skupiny.ID_Sortiment  " & vbLf & _
            "		        LEFT JOIN SKLAD_CIS_Produktoveskupiny with (nolock) ON SKLAD_CIS_Produktoveskupiny.ID = Skupiny.ID_Podskupina " & vbLf & _
            "WHERE	Skupiny.ID_Level=1 AND  " & vbLf & _
            "		        " & IIf(optProdukty_NastaveniKaret.Checked, "Skupiny.ExportCenik_Produkty=1 AND ", " ") & " " & vbLf & _
            "             " & IIf(chkExportArchivace.Checked = False, " Isnull(Skupiny.Archivace,0)=0 AND ", " ") & " " & vbLf & _
            "             " & IIf(chkProdukty_DodavatelSkrytKdyzNeni.Checked, "  isnull(Dodavatele.ExportovatCenik,0) = 1 AND ", " ") & " " & vbLf & _
            "		        Produkty.ID is not null "

                'Vypocet Poctu vsech produktů 
                cmd.CommandText = "SELECT Count(*) FROM (" & sSql & ") DTBL "
                ' Counts every row the query returns, including rows the SkrytKdyzNeni test below
                ' skips. Skipped rows still advance iPocitadlo, so the progress values stay within
                ' iCount.
                iCount = Val(cmd.ExecuteScalar & "")
                cmd.CommandText = sSql
                cmd.Connection = Core.NETCore.Database.Connection
                reader = cmd.ExecuteReader
                Dim iPocitadlo As Int32 = 0

                ' A VB Collection is used because it is passed directly to Zakaznika.Cena. Each ID
                ' is added with a vbNullString key.
                Dim vIDProdukt As New Collection
                Dim SortedItem As New SortedList(Of Int32, Core.NETCore.Partneri.Dodavatel.PriceListItem)
                While reader.Read
                    ' Skips a product when its supplier has the SkrytKdyzNeni flag set and the
                    ' stock is zero or negative. MJSkladem is wrapped in isnull in the SQL, so
                    ' this comparison never sees DBNull.
                    If Val(reader("SkrytKdyzNeni") & "") = 1 And reader("MJSkladem") <= 0 Then
                    Else
                        vIDProdukt.Add(reader("IDProdukt"), vbNullString, Nothing, Nothing)
                        ' Val of txtOwnBrandID turns non-numeric text into 0. txtBrandGroup is
                        ' passed as typed.
                        SortedItem.Add(reader("IDProdukt"), New Core.NETCore.Partneri.Dodavatel.PriceListItem(reader("IDProdukt"), _
                                                                 reader("IDSkupina"), _
                                                                 Trim(reader("CisloProduktu") & ""), _
                                                                 Trim(reader("CisloSkupiny") & ""), _
                                                                 IIf(chkExportStavSkladu.Checked = True, Core.NETCore.Database.cSysnum(reader("MJSkladem") & ""), 0), _
                                                                 Trim(reader("Nazev") & ""), Trim(reader("Vyrobce") & ""), reader("Dodavatel"), Trim(reader("Sortiment") & ""), Trim(reader("ProduktSkupina") & ""), "", Val(txtOwnBrandID.Text), txtBrandGroup.Text))
                        ' Only rows that pass the stock test count toward the batch of 50, so a
                        ' batch can span more than 50 reader rows.
                        If vIDProdukt.Count = 50 Then
                            Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPriceResult = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDPartner, iIDPrijemce, vIDProdukt, False)
                            For i As Int32 = 1 To Cena.Count
                                ' Product results are matched through IDProdukt, which must be a
                                ' key of the current batch.
                                SortedItem(Cena(i).IDProdukt).Cena = Cena(i)
                                If ChkCiziMena.Checked = True Then
                                    SortedItem(Cena(i).IDProdukt).Cena.CenaProdejni = SortedItem(Cena(i).IDProdukt).Cena.CenaProdejniCizi
                                    SortedItem(Cena(i).IDProdukt).Cena.CenaPultova = SortedItem(Cena(i).IDProdukt).Cena.CenaPultovaCizi

                                    If chkExportPriplatky.Checked = True Then
                                        SortedItem(Cena(i).IDProdukt).Cena.PriplatkyPrint = SortedItem(Cena(i).IDProdukt).Cena.PriplatkyCizi
                                    End If
                                Else
                                    SortedItem(Cena(i).IDProdukt).Cena.CenaProdejni = SortedItem(Cena(i).IDProdukt).Cena.CenaProdejni
                                    SortedItem(Cena(i).IDProdukt).Cena.CenaPultova = SortedItem(Cena(i).IDProdukt).Cena.CenaPultova

                                    If chkExportPriplatky.Checked = True Then
                                        SortedItem(Cena(i).IDProdukt).Cena.PriplatkyPrint = SortedItem(Cena(i).IDProdukt).Cena.Priplatky
                                    End If

                                End If
                            Next

                            For Each it As Core.NETCore.Partneri.Dodavatel.PriceListItem In SortedItem.Values
                                If it.Cena.CenaProdejni > 0 And it.Cena.RabatCelkem > 0 Then
                                    SW.WriteLine(it.ComaDelimitedString)
                                End If
                            Next
                            vIDProdukt.Clear()
                            SortedItem.Clear()
                            bg.DoWorkReportProgress(iPocitadlo, "Export ceníku pro produkty")

                        End If
                    End If

                    If bg.CancelPending = True Then
                        Exit While
                    End If
                    iPocitadlo += 1
                End While
                ' The remainder batch below is handled like the full batches, with one addition in
                ' both currency branches.
                reader.Close()
                If vIDProdukt.Count > 0 Then
                    Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPriceResult = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDPartner, iIDPrijemce, vIDProdukt, False)
                    For i As Int32 = 1 To Cena.Count
                        SortedItem(Cena(i).IDProdukt).Cena = Cena(i)
                        If ChkCiziMena.Checked = True Then
                            SortedItem(Cena(i).IDProdukt).Cena.CenaProdejni = SortedItem(Cena(i).IDProdukt).Cena.CenaProdejniCizi
                            SortedItem(Cena(i).IDProdukt).Cena.CenaPultova = SortedItem(Cena(i).IDProdukt).Cena.CenaPultovaCizi

                            If chkExportPriplatky.Checked = True Then
                                SortedItem(Cena(i).IDProdukt).Cena.PriplatkyPrint = SortedItem(Cena(i).IDProdukt).Cena.PriplatkyCizi
                            End If

                            ' After the currency values are set, RabatClear runs and RabatCelkem
                            ' is then copied into RabatZakladni, before the row filter below reads
                            ' RabatCelkem.
                            SortedItem(Cena(i).IDProdukt).Cena.RabatClear()
                            SortedItem(Cena(i).IDProdukt).Cena.RabatZakladni = SortedItem(Cena(i).IDProdukt).Cena.RabatCelkem

                        Else
                            SortedItem(Cena(i).IDProdukt).Cena.CenaProdejni = SortedItem(Cena(i).IDProdukt).Cena.CenaProdejni
                            SortedItem(Cena(i).IDProdukt).Cena.CenaPultova = SortedItem(Cena(i).IDProdukt).Cena.CenaPultova

                            If chkExportPriplatky.Checked = True Then
                                SortedItem(Cena(i).IDProdukt).Cena.PriplatkyPrint = SortedItem(Cena(i).IDProdukt).Cena.Priplatky
                            End If

                            SortedItem(Cena(i).IDProdukt).Cena.RabatClear()
                            SortedItem(Cena(i).IDProdukt).Cena.RabatZakladni = SortedItem(Cena(i).IDProdukt).Cena.RabatCelkem

                        End If
                    Next

                    For Each it As Core.NETCore.Partneri.Dodavatel.PriceListItem In SortedItem.Values
                        If it.Cena.CenaProdejni > 0 And it.Cena.RabatCelkem > 0 Then
                            SW.WriteLine(it.ComaDelimitedString)
                        End If
                    Next
                    vIDProdukt.Clear()
                    SortedItem.Clear()
                    bg.DoWorkReportProgress(iPocitadlo, "Export ceníku pro produkty")
                End If

            End If

        Catch ex As Exception
            ' The exception is reported through the shared error handler and not rethrown, so the
            ' Finally block still closes the file with the rows written so far.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(reader, cmd)
            SW.Close()

        End Try
    End Sub
    Private Sub bg_JustDoWorkCompleted(ByVal Result As Object, ByVal Canceled As Boolean) Handles bg.JustDoWorkCompleted
        ' The Canceled flag is not consulted, so the same "Hotovo." message appears after a stop
        ' or after an error that the handler in DoWork caught.
        Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information)
    End Sub
    Private Sub bg_ProcessStateChanged(ByVal p As Core.NETCore.ThreadProcessing.LocalProcess) Handles bg.ProcessStateChanged

    End Sub
    ''' <summary>
    ''' ProgressPercentage carries the row counter, not a percentage, so the bar maximum is reset to
    ''' iCount on each report. A label reads like "Export položky 49 z 120...(Export ceníku pro
    ''' skupiny)". The empty Catch ignores any failure to update the display, such as a value
    ''' outside the bar's range.
    ''' </summary>
    Private Sub bg_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ReportProgress
        Try

            pgExport.Maximum = iCount
            pgExport.Value = e.ProgressPercentage
            pgExport.Text = e.UserState
            lblProgress.Text = "Export položky " & e.ProgressPercentage & " z " & iCount & "...(" & e.UserState & ")"
            Application.DoEvents()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Only requests cancellation; DoWork stops at its next per-row CancelPending check and still
    ''' writes the pending batch.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        bg.Cancel()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the user or Application.Exit closes the form while an export
    ''' is running. Yes requests cancellation and lets the form close; No cancels the close.
    ''' </summary>
    Private Sub frmExportCenik_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If bg IsNot Nothing AndAlso (e.CloseReason = CloseReason.UserClosing Or e.CloseReason = CloseReason.ApplicationExitCall) AndAlso bg.IsWorking = True Then
            If Ixleza.Controls.UI.MsgboxTranslated("Probíhá asynchroní operace. Opravdu ukončit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                bg.Cancel()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Dodavatel"

    ''' <summary>
    ''' Fills the brand checklist with the distinct brand names of level-1 cards and their card
    ''' counts. Each item's key is the trimmed name, which the brand filter and the saved
    ''' configuration both use. Names that SQL groups apart but that trim to the same text, such as
    ''' "ABC" and "ABC ", produce one item that keeps the first group's count. Blank or null names
    ''' are left out.
    ''' </summary>
    Private Sub LoadBrandsList()
        Dim cmd As New System.Data.SqlClient.SqlCommand, reader As System.Data.SqlClient.SqlDataReader
        Try

            lstBrands.Items.Clear()
            lstBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
            lstBrands.ViewSettingsDetails.ImageSize = Size.Empty
            cmd.CommandText = "SELECT TecDoc_BrandName as Vyrobce , count(ID) as Pocet FROM SKLAD_Produkty with (nolock)  WHERE ID_Level=1 GROUP BY TecDoc_BrandName "
            cmd.Connection = Core.NETCore.Database.Connection
            reader = cmd.ExecuteReader
            Do While reader.Read

                If lstBrands.Items.Exists(Trim(reader("Vyrobce") & "")) = False AndAlso Trim(reader("Vyrobce") & "").Length > 0 Then
                    Dim iPrvek As New Infragistics.Win.UltraWinListView.UltraListViewItem(Trim(reader("Vyrobce") & ""))

                    lstBrands.Items.Add(iPrvek)
                    iPrvek.Value = Trim(reader("Vyrobce") & "")
                    iPrvek.SubItems("Pocet").Value = Val(reader("Pocet") & "")
                End If
            Loop
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(reader, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Group options are enabled only when the groups export is checked, and the brand list only
    ''' when the brand option is also chosen. Product options follow chkExportProdukty. The checkbox
    ''' states themselves are left unchanged, so the disabled values are still saved and restored.
    ''' </summary>
    Private Sub SetButtonLayout()
        If chkExportSkupiny.Checked = True Then
            optSkupiny_Kompletni.Enabled = True
            optSkupiny_NastaveniKaret.Enabled = True
            optSkupiny_NastaveniVyrobcu.Enabled = True
            If optSkupiny_NastaveniVyrobcu.Checked Then
                lstBrands.Enabled = True
            Else
                lstBrands.Enabled = False
            End If
        Else
            optSkupiny_Kompletni.Enabled = False
            optSkupiny_NastaveniKaret.Enabled = False
            optSkupiny_NastaveniVyrobcu.Enabled = False
            lstBrands.Enabled = False
        End If
        If chkExportProdukty.Checked = True Then
            optProdukty_Kompletni.Enabled = True
            optProdukty_NastaveniKaret.Enabled = True
            chkProdukty_DodavatelSkrytKdyzNeni.Enabled = True
        Else
            optProdukty_Kompletni.Enabled = False
            optProdukty_NastaveniKaret.Enabled = False
            chkProdukty_DodavatelSkrytKdyzNeni.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Every option change re-runs the layout, including the changes ConfigurationLoad makes while
    ''' it restores values.
    ''' </summary>
    Private Sub optSkupiny_NastaveniVyrobcu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSkupiny_NastaveniVyrobcu.CheckedChanged
        SetButtonLayout()
    End Sub
    Private Sub optSkupiny_NastaveniKaret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSkupiny_NastaveniKaret.CheckedChanged
        SetButtonLayout()
    End Sub
    Private Sub optSkupiny_Kompletni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSkupiny_Kompletni.CheckedChanged
        SetButtonLayout()
    End Sub
    Private Sub chkExportSkupiny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExportSkupiny.CheckedChanged
        SetButtonLayout()
    End Sub
    Private Sub chkExportProdukty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExportProdukty.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProdukty_NastaveniKaret.CheckedChanged
        SetButtonLayout()
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProdukty_Kompletni.CheckedChanged
        SetButtonLayout()
    End Sub

#End Region

#Region "Configuration"
    ''' <summary>
    ''' Builds one Configuration element whose attributes are named after the controls' Name values.
    ''' Booleans are stored through VB string conversion. Each checked brand becomes a
    ''' Brand/BrandName child under ConfigurationBrands. The XML text is stored per iIDPartner, so
    ''' for a branch it is the seat's configuration. Renaming a control changes its attribute name,
    ''' and ConfigurationLoad would then fail to find the saved value. ChkCiziMena,
    ''' chkExportPriplatky and chkPouzeKartySDodavatelem are not stored.
    ''' </summary>
    Private Sub ConfigurationSave()
        Try
            Dim Attrib As Xml.XmlAttribute
            Dim Text As String
            Dim xditAttrib As Xml.XmlElement
            Dim xeditChilder As Xml.XmlElement
            Dim xdoc As New Xml.XmlDocument

            Text = ""
            ' The declaration names WINDOWS-1250, but only the InnerXml string is stored, so this
            ' encoding text is kept as part of the stored string.
            Dim xdecl1 As Xml.XmlDeclaration = xdoc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            xdoc.AppendChild(xdecl1)
            xditAttrib = xdoc.CreateElement("Configuration")
            Text = chkExportSkupiny.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = chkExportSkupiny.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = optSkupiny_Kompletni.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = optSkupiny_Kompletni.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = optSkupiny_NastaveniKaret.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = optSkupiny_NastaveniKaret.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = optSkupiny_NastaveniVyrobcu.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = optSkupiny_NastaveniVyrobcu.Checked
            xditAttrib.Attributes.Append(Attrib)


            Text = chkExportProdukty.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = chkExportProdukty.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = optProdukty_Kompletni.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = optProdukty_Kompletni.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = optProdukty_NastaveniKaret.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = optProdukty_NastaveniKaret.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = chkProdukty_DodavatelSkrytKdyzNeni.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = chkProdukty_DodavatelSkrytKdyzNeni.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = txtOwnBrandID.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            ' Val stores non-numeric text as 0, which ConfigurationLoad then restores as "0".
            Attrib.Value = Val(txtOwnBrandID.Text & "")
            xditAttrib.Attributes.Append(Attrib)

            Text = txtBrandGroup.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = Trim(txtBrandGroup.Text & "")
            xditAttrib.Attributes.Append(Attrib)

            ' The archive and stock attributes are appended after the root is attached and after
            ' the brand children. They are still attributes of Configuration, so ConfigurationLoad
            ' finds them regardless of their order.
            xdoc.AppendChild(xditAttrib)

            xeditChilder = xdoc.CreateElement("ConfigurationBrands")
            xditAttrib.AppendChild(xeditChilder)
            For Each iBrand As Infragistics.Win.UltraWinListView.UltraListViewItem In lstBrands.CheckedItems

                Dim xeditChilder2 As Xml.XmlElement
                xeditChilder2 = xdoc.CreateElement("Brand")
                xeditChilder.AppendChild(xeditChilder2)

                Text = "BrandName"
                Attrib = xdoc.CreateAttribute(Text)
                Attrib.Value = iBrand.Key
                xeditChilder2.Attributes.Append(Attrib)
            Next


            Text = chkExportArchivace.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = chkExportArchivace.Checked
            xditAttrib.Attributes.Append(Attrib)

            Text = chkExportStavSkladu.Name.ToString
            Attrib = xdoc.CreateAttribute(Text)
            Attrib.Value = chkExportStavSkladu.Checked
            xditAttrib.Attributes.Append(Attrib)

            Core.NETCore.Partneri.Partner.PriceListExportXMLConfig(iIDPartner) = xdoc.InnerXml


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' An empty stored string leaves the constructor's defaults in place. Boolean attributes are
    ''' converted back from their stored text by implicit VB conversion. Every attribute except
    ''' txtOwnBrandID and txtBrandGroup must be present, and so must ConfigurationBrands. A missing
    ''' one throws, the error is reported, and controls not yet assigned keep their earlier values.
    ''' </summary>
    Private Sub ConfigurationLoad()
        Try
            Dim confString As String = Core.NETCore.Partneri.Partner.PriceListExportXMLConfig(iIDPartner)
            Dim xmlElement As Xml.XmlElement

            If confString.Length = 0 Then
                Return
            End If

            Dim xdoc As New Xml.XmlDocument
            xdoc.InnerXml = confString

            xmlElement = xdoc.CreateElement("Configuration")

            chkExportSkupiny.Checked = xdoc.SelectSingleNode("Configuration").Attributes(chkExportSkupiny.Name.ToString).Value
            optSkupiny_Kompletni.Checked = xdoc.SelectSingleNode("Configuration").Attributes(optSkupiny_Kompletni.Name.ToString).Value
            optSkupiny_NastaveniKaret.Checked = xdoc.SelectSingleNode("Configuration").Attributes(optSkupiny_NastaveniKaret.Name.ToString).Value
            optSkupiny_NastaveniVyrobcu.Checked = xdoc.SelectSingleNode("Configuration").Attributes(optSkupiny_NastaveniVyrobcu.Name.ToString).Value

            chkExportProdukty.Checked = xdoc.SelectSingleNode("Configuration").Attributes(chkExportProdukty.Name.ToString).Value
            optProdukty_Kompletni.Checked = xdoc.SelectSingleNode("Configuration").Attributes(optProdukty_Kompletni.Name.ToString).Value
            optProdukty_NastaveniKaret.Checked = xdoc.SelectSingleNode("Configuration").Attributes(optProdukty_NastaveniKaret.Name.ToString).Value
            chkProdukty_DodavatelSkrytKdyzNeni.Checked = xdoc.SelectSingleNode("Configuration").Attributes(chkProdukty_DodavatelSkrytKdyzNeni.Name.ToString).Value

            ' Older or partial configurations without these attributes fall back to 10002 and an
            ' empty text.
            If xdoc.SelectSingleNode("Configuration").Attributes(txtOwnBrandID.Name.ToString) IsNot Nothing Then
                txtOwnBrandID.Text = xdoc.SelectSingleNode("Configuration").Attributes(txtOwnBrandID.Name.ToString).Value
            Else
                txtOwnBrandID.Text = 10002
            End If

            If xdoc.SelectSingleNode("Configuration").Attributes(txtBrandGroup.Name.ToString) IsNot Nothing Then
                txtBrandGroup.Text = xdoc.SelectSingleNode("Configuration").Attributes(txtBrandGroup.Name.ToString).Value
            Else
                txtBrandGroup.Text = ""
            End If

            ' A saved brand is checked only if the freshly loaded list still contains that key;
            ' brands that no longer exist are ignored.
            For Each ChildNode As Xml.XmlNode In xdoc.SelectSingleNode("Configuration").SelectSingleNode("ConfigurationBrands").ChildNodes

                Dim BrandName As String = ChildNode.Attributes("BrandName").Value
                If lstBrands.Items.Exists(BrandName) Then
                    lstBrands.Items(BrandName).CheckState = CheckState.Checked
                End If
            Next


            ' These two are restored last, so any earlier missing attribute leaves them at their
            ' earlier values.
            chkExportArchivace.Checked = xdoc.SelectSingleNode("Configuration").Attributes(chkExportArchivace.Name.ToString).Value
            chkExportStavSkladu.Checked = xdoc.SelectSingleNode("Configuration").Attributes(chkExportStavSkladu.Name.ToString).Value
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
        End Try
    End Sub
#End Region


#Region "Produkty"

    ''' <summary>
    ''' Toolbar tools "SelectAll" and "DeselectAll" check or uncheck every brand item. This changes
    ''' which brands the brand filter uses and which ones ConfigurationSave stores.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "SelectAll"
                For Each iBrand As Infragistics.Win.UltraWinListView.UltraListViewItem In lstBrands.Items
                    iBrand.CheckState = CheckState.Checked
                Next
            Case "DeselectAll"
                For Each iBrand As Infragistics.Win.UltraWinListView.UltraListViewItem In lstBrands.Items
                    iBrand.CheckState = CheckState.Unchecked
                Next

        End Select
    End Sub

#End Region

End Class
