' Sets up a dialog, built on the shared IForm base, for handling one document whose ID is passed
' to the constructor. The constructor runs in a fixed order: designer setup, store the ID, reset
' the info label, load fiscal register settings, call Nacist, then show the document's
' foreign-currency total and currency code, call SetTlacitka, and preset the accounting-print
' checkbox from print settings. The fields hold fiscal state, contact, transport and recipient
' IDs, and a payment form for use across the form.
Imports Core
Imports Core.NETCore
Imports System.ComponentModel
Imports Ixleza.Controls
Imports Core.NETCore.Doklady


Partial Public Class Tisk_Paragon
    Inherits Ixleza.Controls.IForm

    Private PrintGroup As Integer = 11
    ''' <summary>
    ''' Stays -1 until the constructor assigns the passed ID. Nacist and the amount lookup run after
    ''' that assignment, so they see the real ID.
    ''' </summary>
    Private iIDDoklad As Integer = -1

    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH3 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH4 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents btnFMConfig As Ixleza.Controls.NButton
    Friend WithEvents chkPrintSimpleInvoiceAsInvoice As Ixleza.Controls.IStandardCheckBox


    ''' <summary>
    ''' Filled in the constructor before Nacist and SetTlacitka run, so both are called with
    ''' settings already loaded.
    ''' </summary>
    Dim FI As NETCore.Hardware.FiscalRegister.FiskalInfo
    Dim ParagonWritedInFiskal As Boolean = False
    Dim TiskPresFiskal As Boolean = False
    Dim PuvodniDoklad_FiskalName As String = ""
    Dim PuvodniDoklad_WritedInFiskal As Boolean = False
    Dim IsStornoDoklad As Boolean = False


    Private i_DokladCislo As String
    Private i_DokladOdberatel As String
    Private i_DokladCastka As Double


    Private i_ID_Kontakt As Integer
    Private i_ID_Doprava As Integer
    Private i_ID_Prijemce As Integer
    ''' <summary>
    ''' Starts at -1, while the ID fields above default to 0 as plain Integer fields.
    ''' </summary>
    Private i_FormaUhrady As Integer = -1

    Friend WithEvents chkFillRecHeader As Ixleza.Controls.ISwitch
    Friend WithEvents chkPrintViaFM As Ixleza.Controls.ISwitch
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents chkPrintName2 As Ixleza.Controls.ISwitch
    Friend WithEvents chkSendByEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboRidic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optUhradaRozvoz As Ixleza.Controls.IStandardOption
    Friend WithEvents optUhradaPokladna As Ixleza.Controls.IStandardOption

    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents lblPokladnaInfo As Ixleza.Controls.ILabel
    Friend WithEvents btnJenUhradit As Ixleza.Controls.IStandardButton
    Friend WithEvents PrintEmailAttachment1 As Core.PrintEmailAttachment
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkemsDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents OptKarta As Ixleza.Controls.IStandardOption
    Friend WithEvents ChkDodList As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cboTiskarnaDodaciListy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_kopieDodaciListy As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents CboDocDodaciList As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnNahledDodaciList As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    'Nutná procedura pro Designer                      
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor

    ''' <summary>
    ''' The order of the calls below matters, because each step reads the ID or the fiscal settings
    ''' set by an earlier step.
    ''' </summary>
    Public Sub New(ByVal IDDoklad As Integer)

        ' Tato volání jsou vyžadována návrhářem.
        Me.InitializeComponent()


        iIDDoklad = IDDoklad


        InfoLabel1.ResetInfoText()


        FI = Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings()


        Nacist()

        ' M carries both the foreign-currency amount and its currency ID, so the two labels below
        ' describe the same value.
        Dim M = Core.NETCore.Doklady.UniversalController.Castka(iIDDoklad)

        ' The pattern gives seven digit positions with space separators and two decimals, so
        ' 1234567.5 is shown as "1 234 567.50".
        lblCelkemsDPH.Text = Format(M.Castka_Cizi, "# ### ##0.00")
        ' The currency label shows the code of M.IDMenaCizi, which matches the foreign amount
        ' shown in the label above.
        lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(M.IDMenaCizi).Zkratka


        ' Runs after the ID, fiscal settings and loaded data are in place.
        SetTlacitka()

        ' Set last, after Nacist and SetTlacitka, from the stored paragon print setting.
        chkDontPrintDocumentProUcetnictvi.Checked = Core.Setting.SettingForPrint.DisableAccountPrint_Paragon


    End Sub

    ''' <summary>
    ''' Designer components are released only on an explicit dispose, and the base Dispose runs in
    ''' both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
