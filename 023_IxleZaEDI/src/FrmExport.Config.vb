' Prepares the export form's starting state from saved global export settings. The constructor
' creates the form's controls and a cancellable background process, then calls Nacist, which fills
' each combo from stored values with fallback defaults and restores the partner filter checkboxes
' and customer choice. Only after Nacist does the constructor load the EDI configuration, set
' bLoaded and refresh the link and buttons. FillComboStrediska reads the centre list from the
' database under an extra entry with value -1. Exceptions in each filling routine go to the shared
' error handler instead of leaving the method.
Imports System.ComponentModel
Imports Core.NETCore.Partneri.Config
Imports Core.NETCore.Partneri
Imports Core.NETCore.Accounting
Imports Core.NETCore.Accounting.Config

Imports Ixleza.Controls
Imports Ixleza.Data
Imports Ixleza.General
Imports Core.BusinessObjectsCore
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SqlClient

Partial Public Class FrmExport
    Inherits Ixleza.Controls.IForm

#Region "Declarations"

    ''' <summary>
    ''' Set to True near the end of Nacist, after every combo is filled; if an earlier step throws,
    ''' the catch skips that line and it stays False.
    ''' </summary>
    Dim isInit As Boolean = False

    ''' <summary>
    ''' Declared WithEvents but not created here, so these hold Nothing until other code assigns
    ''' them, and only then are their events handled.
    ''' </summary>
    Private WithEvents MoneyVPAInst As Export.MoneyParagonyVydane.Export
    Private WithEvents MoneyPFAInst As Export.MoneyFakturyPrijate.Export
    Private WithEvents VarioVydaneInst As Export.VarioVydane.Export
    Private WithEvents VarioPrijateInst As Export.VarioPrijate.Export
    Private WithEvents VarioUhradyInst As Export.VarioUhrady.Export
    Private WithEvents SymfoniaVydaneInst As Export.SymfoniaVydane.Export
    Private WithEvents SymfoniaPrijateInst As Export.SymfoniaPrijate.Export
    Private WithEvents CesarInst As Export.Caesar.Export
    Private WithEvents DPHKH1Inst As Export.DPHKH1.Export

    ''' <summary>
    ''' Created with the form, unlike the instances above, so their events can be handled from the
    ''' start.
    ''' </summary>
    Private WithEvents ExportNew As Core.NETCore.Accounting.Export.IAccountingExport = New Core.NETCore.Accounting.Export.AccountingExport
    Private WithEvents ExportCenik As Core.NETCore.Partneri.Export.IPriceListExport = New Core.NETCore.Partneri.Export.PriceListExport

    Private SelectedTab As FormTABS = FormTABS.TAXDOC

    Dim iExportGlobalConfig As New Core.NETCore.Accounting.Config.Export.GlobalExportSet
    Dim iExportGlobalConfigPartners As New Core.NETCore.Partneri.Config.Export.GlobalExportSet
    Dim SelectedIS As Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES = CType(-1, Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES)
    ''' <summary>
    ''' Becomes True only after Nacist and the EDI configuration load have finished, so it tells
    ''' construction apart from later use of the form.
    ''' </summary>
    Dim bLoaded As Boolean = False

    Dim dtStorages As New DataTable("tblStorages")
    Dim dtProductGroups As New DataTable("tblProdutGroups")

    Dim headerClick As Boolean = True
    Dim iCustomers As Core.NETCore.Partneri.Config.Export.Customers = New Core.NETCore.Partneri.Config.Export.Customers

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        SetProgress(2, 0, "", 0, 0, "")
        ' The background process is given the description text of this export and is allowed to be
        ' cancelled.
        bg = New Core.NETCore.ThreadProcessing.LocalProcess("", 1000, 9, True, True, 3, "Export dokladu do jiného IS")
        bg.AllowCancel = True

        ' Both export config references start as Nothing and are not set anywhere during
        ' construction.
        Me.iExportConfig = Nothing
        iExportConfigPartners = Nothing

        ' Runs before bLoaded is set, so every combo value change it causes happens while bLoaded
        ' is still False.
        Nacist()

        ' Nacist config ze skladu
        Core.NETCore.Common.Export.Config.ConfigurationEDI.LoadEDIConfiguration()

        bLoaded = True
        UpdateLink()
        SelectedTab = FormTABS.TAXDOC

        SetTlacitka()
    End Sub

#Region "Config"

    Private Sub Nacist()
        Try
            ' Appending an empty string turns a Nothing setting into text for Val. For example, an
            ' unset value gives "" and Val returns 0, which falls back to 1000.
            Dim iValue As Integer = Val(iExportGlobalConfig.SelectedAccounting & "")
            If iValue <= 0 Then iValue = 1000

            FillExportTypeCombo(cboExportType, iValue)
            iValue = Val(iExportGlobalConfig.DocType & "")
            If iValue <= 0 Then iValue = 1
            Core.NETCore.Accounting.Config.FormUtilities.ReloadCMB(cmbTypDoc1, GetType(Core.NETCore.Accounting.Config.Export.DOC_TYPES_EXPORTFORM), iValue.ToString, ValueListSortStyle.Ascending)

            iValue = Val(Me.iExportGlobalConfig.ForeignType & "")
            If iValue <= 0 Then iValue = 1
            Core.NETCore.Accounting.Config.FormUtilities.ReloadCMB(cmbZahranicni, GetType(Core.NETCore.Accounting.Config.Export.EXPORT_FOREIGN_DOC), iValue.ToString, ValueListSortStyle.Ascending)

            ' Unlike the other settings, this one has no fallback, so an unset value reaches the
            ' combo as 0.
            iValue = Val(Me.iExportGlobalConfigPartners.SelectedDocType & "")
            Core.NETCore.Accounting.Config.FormUtilities.ReloadCMB(cmbDocType, GetType(Core.NETCore.Partneri.Config.Export.DOC_TYPES), iValue.ToString, ValueListSortStyle.Ascending)
            ' The value is assigned again as a number after ReloadCMB received it as text.
            cmbDocType.Value = iValue
            dtmOd.Value = Now
            dtmDo.Value = Now

            iValue = Val(iExportGlobalConfig.SelectedCentre & "")
            ' -1 matches the extra entry that FillComboStrediska adds ahead of the database rows.
            If iValue <= 0 Then iValue = -1
            FillComboStrediska(iValue)

            SetTlacitka()
            SetTlacitkaRun()

            Me.IxlezaInfoPanel1.Visible = False

            isInit = True

            ' Hlavní forma
            Me.Size = New Size(776, 423)
            ' Jen vyfiltrování
            Me.chkEshopOnly.Checked = iExportGlobalConfigPartners.SelectedEShopVisible
            Me.chkArchive.Checked = iExportGlobalConfigPartners.ArchivedIncluded
            Me.chkStorageOnly.Checked = iExportGlobalConfigPartners.StorageItemsOnly

            ' Replaces the empty Customers object created with the field by the list kept in the
            ' partner settings.
            Me.iCustomers = iExportGlobalConfigPartners.AllCustomers
            Core.NETCore.Partneri.Config.FormUtilities.FillComboCustomers(Me.cmbCustomer, Me.iCustomers)
            ' The saved partner is selected only when the customer list produced at least one
            ' item.
            If Me.cmbCustomer.Items.Count > 0 Then Me.cmbCustomer.Value = iExportGlobalConfigPartners.SelectedPartnerID

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch on each call, so calling it again does not create duplicate
    ''' entries. Each item's value is an Export.ExportType member, and SelectedValue is matched
    ''' against those values.
    ''' </summary>
    Private Overloads Sub FillExportTypeCombo(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedValue As Integer)
        Try
            cbo.Items.Clear()

            cbo.Items.Add(Export.ExportType.HeliosOrange, "Ekonomický systém Helios Orange")
            cbo.Items.Add(Export.ExportType.MoneyS3, "CÍGLER SOFTWARE - Money S3")
            cbo.Items.Add(Export.ExportType.MoneyS4, "CÍGLER SOFTWARE - Money S4")
            cbo.Items.Add(Export.ExportType.Caesar, "Ekonomický systém CÉZAR")
            cbo.Items.Add(Export.ExportType.Pohoda, "STORMWARE - Účetní program Pohoda")
            cbo.Items.Add(Export.ExportType.Symfonia, "Účetní program Symfonia")
            cbo.Items.Add(Export.ExportType.Universal, "Univerzální export")
            cbo.Items.Add(Export.ExportType.MKSoftVydaneDokladyXML, Localization.Translator.LocalizedString(15))
            cbo.Items.Add(Export.ExportType.MKSoftPrijateDodaciListyXML, Localization.Translator.LocalizedString(31))
            cbo.Items.Add(Export.ExportType.PohodaPrijateDokladyXML, Localization.Translator.LocalizedString(16))
            cbo.Items.Add(Export.ExportType.PohodaVydaneDokladyXML, Localization.Translator.LocalizedString(17))
            cbo.Items.Add(Export.ExportType.PohodaVydaneParagonyXML, Localization.Translator.LocalizedString(33))
            cbo.Items.Add(Export.ExportType.PohodaPrijateDokladySkXML, "Pohoda SK - Přijate faktury (XML)")
            cbo.Items.Add(Export.ExportType.PohodaVydaneDokladySkXML, "Pohoda SK - Vydané faktury (XML)")
            cbo.Items.Add(Export.ExportType.AlfaSoftVydaneDokladyCSV, Localization.Translator.LocalizedString(32))
            cbo.Items.Add(Export.ExportType.MoneyVydaneFakturyXML, "Money - Vydané faktury (XML)")
            cbo.Items.Add(Export.ExportType.MoneyPrijateFakturyXML, "Money - Přijaté faktury (XML)")
            cbo.Items.Add(Export.ExportType.MoneyVydaneParagonyXML, "Money - Vydané paragony (XML)")
            cbo.Items.Add(Export.ExportType.VarioVydaneDokladyMDB, "Vario - Vydané doklady (MDB)")
            cbo.Items.Add(Export.ExportType.VarioPrijateDokladyMDB, "Vario - Přijaté doklady (MDB)")
            cbo.Items.Add(Export.ExportType.VarioUhradyVydaneDokladyMDB, "Vario - Úhrady vydaných dokladů (MDB)")
            cbo.Items.Add(Export.ExportType.SymfoniaVydaneDokladyCSV, "Symfonia - Vydané doklady (CSV)")
            cbo.Items.Add(Export.ExportType.SymfoniaPrijateDokladyCSV, "Symfonia - Přijaté doklady (CSV)")
            cbo.Value = SelectedValue
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FillComboStrediska(ByVal DefaultValue As Integer)
        Dim cmd As New SqlClient.SqlCommand, rd As SqlClient.SqlDataReader = Nothing
        Try
            Me.cboStrediska.Items.Clear()
            Me.cboStrediska.Items.Add(-1, "Všechny střediska")
            ' Restricting to ID > 0 keeps database rows from colliding with the -1 entry, and
            ' sorting by Number fixes the list order.
            cmd.CommandText = "SELECT * FROM PROVOZOVNY_CIS_Strediska where ID > 0 order by Number "
            cmd.Connection = Core.NETCore.Database.Connection
            rd = cmd.ExecuteReader()
            While rd.Read()
                ' The display text is the trimmed Number and Nazev joined by " - ". For example,
                ' Number " 01" and Nazev "Sklad" give "01 - Sklad". Null columns become empty
                ' strings, so Val on a null ID gives 0.
                cboStrediska.Items.Add(Val(rd.Item("ID") & ""), Trim(rd.Item("Number") & "") + " - " + Trim(rd.Item("Nazev") & ""))
            End While
            ' Selection happens only after every row has been read, so the saved centre can be
            ' found among them.
            Me.cboStrediska.Value = DefaultValue
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Finally closes the reader and the command whether or not the query or the loop
            ' threw.
            Core.NETCore.Database.Close(rd, cmd)
        End Try
    End Sub

#End Region

End Class
