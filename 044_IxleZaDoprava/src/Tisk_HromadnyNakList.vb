''' <summary>
''' Hromadny tisk nakladovych listu.
''' </summary>

Public Class Tisk_HromadnyNakList
    Inherits Ixleza.Controls.IForm
#Region "Constant"
    ''' <summary>
    ''' Group of reports, printed with this Form
    ''' </summary>
    Public Const PrintGroup As Integer = 2
#End Region


#Region "Private fields"
    'Vraci IDENTIFIKATOR vybraneho Tiskopisu
    Private iIDTiskopis As Integer = -1
    'Vraci Jmeno Tiskarny
    Private iPrinterName As String = ""

    'Vraci Pocet Kopii pro tisk
    Private iPocetKopii As Integer = 1
    ''' <summary>
    ''' This is also the value returned when Tisk is never pressed.
    ''' </summary>
    Private iUsePrintServer As Core.Enums.PrinterUseTCPServer = Core.Enums.PrinterUseTCPServer.PouzivatPSAuzivatelePotvrdit
#End Region

#Region "Public properties"
    ''' <summary>
    ''' Vybrany tiskopis
    ''' </summary>

    Public ReadOnly Property IDTiskopis() As Integer
        Get
            ' This stays -1 when the dialog is closed with Zavřít, so check DialogResult first.
            Return iIDTiskopis
        End Get
    End Property

    ''' <summary>
    ''' Nazev vybrane Tiskarny
    ''' </summary>

    Public ReadOnly Property PrinterName() As String
        Get
            ' This holds the display text of the selected printer item.
            Return iPrinterName
        End Get
    End Property

    ''' <summary>
    ''' Pocet kopii
    ''' </summary>

    Public ReadOnly Property PocetKopii() As Integer
        Get
            ' This stays within 1 to 10000, the limits set on nm_Kopie.
            Return iPocetKopii
        End Get
    End Property
    ''' <summary>
    ''' Používat Print Server
    ''' </summary>

    Public ReadOnly Property UsePrintServer() As Core.Enums.PrinterUseTCPServer
        Get
            Return iUsePrintServer
        End Get
    End Property

#End Region

#Region "Constructor/Destructor Forms"


    ''' <summary>
    ''' Konstruktor formualre
    ''' </summary>
    Public Sub New()
        ' Nacist must run after InitializeComponent because it fills the combos created there. If
        ' filling CboDokument raises ValueChanged, the printer list is still empty at that point,
        ' so Set_Printer matches nothing.
        MyBase.New()

        'Toto volání je vyžadováno Návrhářem formulářů systému Windows.
        InitializeComponent()

        'Pridání všech konstruktorů do funkcí InitializeComponent().
        Call Nacist()



    End Sub

#End Region

#Region "Methods"
    ''' <summary>
    ''' Nacte necessary data pro uzivatele.
    ''' </summary>
    Public Sub Nacist()
        'Nacte ze puvodni funkce
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        ' If no template is selected or its stored settings cannot be read, the catch still fills
        ' the printer list, only without a preselected printer.
        Try

            'Nastaveni hodnot pro soubory nastaveni Reportu
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.None)
        Catch ex As Exception
            Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.None)
        End Try
    End Sub

#End Region

#Region "Control events"

    

    ''' <summary>
    ''' Po stisku tlačítka Tisk se nastavý příslušne hodnoty a formulář se zavře.
    ''' </summary>
    ''' <param name="sender">Objekt formuláře.</param>
    ''' <param name="e">Parametry události obsahují parametr typu System.EventArgs a nezpracovali jsme se sem.</param>
    Private Sub BtnTisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Dim Value As Boolean = True

        'nastaví hodnotu IDtisopisu
        If CboDokument.SelectedItem IsNot Nothing Then Me.iIDTiskopis = CboDokument.SelectedItem.DataValue
        'nast¨avý pouzitou tiskrnu
        If CboTiskarna.SelectedItem IsNot Nothing Then Me.iPrinterName = CboTiskarna.SelectedItem.DisplayText
        'nastaví iPocetKopii
        Me.iPocetKopii = nm_Kopie.Value

        ' The checkbox maps to only two values, so this dialog never returns None.
        Dim Vychozi As Boolean = chkUsePrintServer.Checked
        If Vychozi = False Then
            Me.iUsePrintServer = Core.Enums.PrinterUseTCPServer.PouzivatPSAuzivatelePotvrdit
        ElseIf Vychozi = Value Then
            Me.iUsePrintServer = Core.Enums.PrinterUseTCPServer.PouzivatPServera
        End If

        'Zmena vracene hodnoty
        Me.DialogResult = DialogResult.OK

        'Ukonceni hlavního formuláře
        Close()
    End Sub

    ''' <summary>
    ''' Pro zvoleny tisk se nactou hodnoty ze souboru pro konkretni Report
    ''' </summary>
    ''' <param name="sender">Objekt formuláře.</param>
    ''' <param name="e">Parametry události obsahují parametr typu System.EventArgs a nezpracovali jsme se sem.</param>
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        ' Any failure is swallowed. Copies and printer are set before the print server lookup, so
        ' a failure there leaves them changed but the checkbox as it was.
        Try
            'Zjisteni cesty k souboru Report
            Dim DocSetting As Core.[Shared].Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            'Nastaveni hodnot pro soubory nastaveni Reportu
            Me.nm_Kopie.Value = DocSetting.Copies
            Call Set_Printer(DocSetting.Printer)

            ' Values other than these two, such as None, leave the checkbox unchanged.
            Select Case Core.Printing.ReportSetting.UsePrintServer(CboDokument.SelectedItem.DataValue)
                Case = Core.Enums.PrinterUseTCPServer.PouzivatPServera
                    chkUsePrintServer.Checked = True
                Case = Core.Enums.PrinterUseTCPServer.PouzivatPSAuzivatelePotvrdit
                    chkUsePrintServer.Checked = False
            End Select

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Nastavy vybrany Printer
    ''' </summary>
    ''' <param name="Printer">hodnota zvolene tiskarny</param>
    Private Sub Set_Printer(ByVal Printer As String)
        ' Matching is by display text and the first match wins. If nothing matches, the current
        ' selection stays.
        For i As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(i).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Provede otevreni formulare pro nastaveni parametru Reportu
    ''' </summary>
    ''' <param name="sender">Objekt formuláře.</param>
    ''' <param name="e">Parametry události obsahují parametr typu System.EventArgs a nezpracovali jsme se sem.</param>
    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        If CboDokument.SelectedItem IsNot Nothing Then Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

#Region "Buttons"
    ''' <summary>
    ''' Ukonci aktualni formular.
    ''' </summary>
    ''' <param name="sender">Objekt formuláře.</param>
    ''' <param name="e">Parametry události obsahují parametr typu System.EventArgs a nezpracovali jsme se sem.</param>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        'Nastaveni zavreni formulare
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        'Ukonceni hlavního formuláře
        Close()
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' The printer cannot be changed while the print server is used, but BtnTisk_Click still reads
    ''' the name from whatever is selected.
    ''' </summary>
    Private Sub chkUsePrintServer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUsePrintServer.CheckedChanged
        If chkUsePrintServer.Checked Then
            CboTiskarna.Enabled = False
        Else
            CboTiskarna.Enabled = True
        End If
    End Sub

End Class
