Imports Infragistics.Win.UltraWinEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportWizard
    Inherits Ixleza.Controls.IForm

    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents lst_Vypisy As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_pocet As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents lbl_pozice As Ixleza.Controls.ILabel
    Friend WithEvents txt_Err2 As Ixleza.Controls.ITextEditor
    Friend WithEvents ImportWizard_Fill_Panel As System.Windows.Forms.Panel
#Region "Windows Form Designer generated code"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If

        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboFiltr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnFwd As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnBack As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnEnd As Ixleza.Controls.IStandardButton
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtErr As Ixleza.Controls.ITextEditor

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportWizard))
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtErr = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lbl_pozice = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.lbl_pocet = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.lst_Vypisy = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.CboFiltr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txt_Err2 = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnFwd = New Ixleza.Controls.IStandardButton()
        Me.BtnBack = New Ixleza.Controls.IStandardButton()
        Me.BtnEnd = New Ixleza.Controls.IStandardButton()
        Me.ImportWizard_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.TxtErr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboFiltr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txt_Err2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ImportWizard_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.TxtErr)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(698, 281)
        '
        'TxtErr
        '
        Me.TxtErr.AutoTranslate = True
        Me.TxtErr.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtErr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtErr.Location = New System.Drawing.Point(0, 0)
        Me.TxtErr.MaxLength = 332767
        Me.TxtErr.Multiline = True
        Me.TxtErr.Name = "TxtErr"
        Me.TxtErr.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.TxtErr.Size = New System.Drawing.Size(698, 281)
        Me.TxtErr.TabIndex = 0
        Me.TxtErr.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_pozice)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_pocet)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.lst_Vypisy)
        Me.UltraTabPageControl1.Controls.Add(Me.CboFiltr)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(722, 402)
        '
        'lbl_pozice
        '
        Me.lbl_pozice.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lbl_pozice.Appearance = Appearance1
        Me.lbl_pozice.AutoTranslate = True
        Me.lbl_pozice.Location = New System.Drawing.Point(181, 355)
        Me.lbl_pozice.Name = "lbl_pozice"
        Me.lbl_pozice.Size = New System.Drawing.Size(523, 20)
        Me.lbl_pozice.TabIndex = 27
        Me.lbl_pozice.Tag = ""
        Me.lbl_pozice.Text = "Import..."
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance2.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance2
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(5, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 20)
        Me.Label7.TabIndex = 26
        Me.Label7.Tag = ""
        Me.Label7.Text = "Vybrané soubory pro import :"
        '
        'lbl_pocet
        '
        Me.lbl_pocet.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbl_pocet.Appearance = Appearance3
        Me.lbl_pocet.AutoTranslate = True
        Me.lbl_pocet.Location = New System.Drawing.Point(181, 288)
        Me.lbl_pocet.Name = "lbl_pocet"
        Me.lbl_pocet.Size = New System.Drawing.Size(75, 20)
        Me.lbl_pocet.TabIndex = 25
        Me.lbl_pocet.Text = "0"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance4
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(23, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 20)
        Me.Label2.TabIndex = 24
        Me.Label2.Tag = ""
        Me.Label2.Text = "Počet souborů pro import :"
        '
        'lst_Vypisy
        '
        Me.lst_Vypisy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5})
        Me.lst_Vypisy.Location = New System.Drawing.Point(3, 57)
        Me.lst_Vypisy.Name = "lst_Vypisy"
        Me.lst_Vypisy.Size = New System.Drawing.Size(712, 208)
        Me.lst_Vypisy.TabIndex = 23
        Me.lst_Vypisy.UseCompatibleStateImageBehavior = False
        Me.lst_Vypisy.View = System.Windows.Forms.View.List
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Seznam souborů pro import"
        Me.ColumnHeader5.Width = 300
        '
        'CboFiltr
        '
        Me.CboFiltr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CboFiltr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboFiltr.Location = New System.Drawing.Point(181, 314)
        Me.CboFiltr.Name = "CboFiltr"
        Me.CboFiltr.Size = New System.Drawing.Size(312, 21)
        Me.CboFiltr.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance5
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(23, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 21)
        Me.Label3.TabIndex = 3
        Me.Label3.Tag = ""
        Me.Label3.Text = "Filtr bankovních výpisů :"
        '
        'Label1
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.Label1.Appearance = Appearance6
        Me.Label1.AutoTranslate = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(722, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = ""
        Me.Label1.Text = "Soubory a filtry"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ListView2)
        Me.UltraTabPageControl2.Controls.Add(Me.Splitter1)
        Me.UltraTabPageControl2.Controls.Add(Me.ListView1)
        Me.UltraTabPageControl2.Controls.Add(Me.Label4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(722, 402)
        '
        'ListView2
        '
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.ListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView2.Location = New System.Drawing.Point(0, 252)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(722, 150)
        Me.ListView2.TabIndex = 21
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Chyba"
        Me.ColumnHeader3.Width = 182
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "číslo účtu"
        Me.ColumnHeader4.Width = 131
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Reference příkazu"
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "reference banky"
        Me.ColumnHeader7.Width = 140
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "datum"
        Me.ColumnHeader8.Width = 131
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "částka"
        Me.ColumnHeader9.Width = 131
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "účet protistrany"
        Me.ColumnHeader10.Width = 131
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "var. symbol"
        Me.ColumnHeader11.Width = 131
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "spec. symbol"
        Me.ColumnHeader12.Width = 131
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "konst. symbol"
        Me.ColumnHeader13.Width = 131
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "název plátce"
        Me.ColumnHeader14.Width = 131
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "zpráva příjemci"
        Me.ColumnHeader15.Width = 131
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 246)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(722, 6)
        Me.Splitter1.TabIndex = 22
        Me.Splitter1.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListView1.Location = New System.Drawing.Point(0, 34)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(722, 212)
        Me.ListView1.TabIndex = 20
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Vlastnost"
        Me.ColumnHeader1.Width = 232
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Hodnota"
        Me.ColumnHeader2.Width = 244
        '
        'Label4
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.Label4.Appearance = Appearance7
        Me.Label4.AutoTranslate = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(722, 34)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Ověření"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl3.Controls.Add(Me.Label5)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(722, 402)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.AutoTranslate = True
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Location = New System.Drawing.Point(12, 42)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(700, 302)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl2.TabIndex = 28
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Protokol importu výpisu"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(698, 281)
        '
        'Label5
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label5.Appearance = Appearance8
        Me.Label5.AutoTranslate = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(722, 34)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Uložení"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.txt_Err2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label6)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(722, 402)
        '
        'txt_Err2
        '
        Me.txt_Err2.AutoTranslate = True
        Me.txt_Err2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txt_Err2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Err2.Location = New System.Drawing.Point(0, 34)
        Me.txt_Err2.MaxLength = 332767
        Me.txt_Err2.Multiline = True
        Me.txt_Err2.Name = "txt_Err2"
        Me.txt_Err2.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.txt_Err2.Size = New System.Drawing.Size(722, 368)
        Me.txt_Err2.TabIndex = 25
        Me.txt_Err2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance9
        Me.Label6.AutoTranslate = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(722, 34)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Rekapitulace"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.Size = New System.Drawing.Size(722, 402)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 0
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = ""
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = ""
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = ""
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = ""
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(722, 402)
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.UltraTabControl1)
        Me.Panel1.Location = New System.Drawing.Point(10, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(722, 402)
        Me.Panel1.TabIndex = 1
        '
        'BtnFwd
        '
        Me.BtnFwd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFwd.AutoTranslate = True
        Me.BtnFwd.Location = New System.Drawing.Point(552, 438)
        Me.BtnFwd.Name = "BtnFwd"
        Me.BtnFwd.ShowOutline = False
        Me.BtnFwd.Size = New System.Drawing.Size(90, 28)
        Me.BtnFwd.TabIndex = 2
        Me.BtnFwd.Tag = "<LS:34#>"
        Me.BtnFwd.Text = "Další"
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.AutoTranslate = True
        Me.BtnBack.Location = New System.Drawing.Point(458, 438)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.ShowOutline = False
        Me.BtnBack.Size = New System.Drawing.Size(90, 28)
        Me.BtnBack.TabIndex = 3
        Me.BtnBack.Tag = "<LS:33#>"
        Me.BtnBack.Text = "Zpět"
        '
        'BtnEnd
        '
        Me.BtnEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnEnd.AutoTranslate = True
        Me.BtnEnd.Location = New System.Drawing.Point(646, 438)
        Me.BtnEnd.Name = "BtnEnd"
        Me.BtnEnd.ShowOutline = False
        Me.BtnEnd.Size = New System.Drawing.Size(90, 28)
        Me.BtnEnd.TabIndex = 4
        Me.BtnEnd.Tag = "<LS:35#>"
        Me.BtnEnd.Text = "Dokončit"
        '
        'ImportWizard_Fill_Panel
        '
        Me.ImportWizard_Fill_Panel.Controls.Add(Me.BtnEnd)
        Me.ImportWizard_Fill_Panel.Controls.Add(Me.BtnBack)
        Me.ImportWizard_Fill_Panel.Controls.Add(Me.BtnFwd)
        Me.ImportWizard_Fill_Panel.Controls.Add(Me.Panel1)
        Me.ImportWizard_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImportWizard_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImportWizard_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.ImportWizard_Fill_Panel.Name = "ImportWizard_Fill_Panel"
        Me.ImportWizard_Fill_Panel.Size = New System.Drawing.Size(744, 474)
        Me.ImportWizard_Fill_Panel.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 3, 24, 15, 22, 26, 755)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 3, 24, 15, 22, 26, 755)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Contains
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Certificate_Security_Check
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(744, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisMonth
        Me.ICaptionEditForm1.TabIndex = 1
        Me.ICaptionEditForm1.Text = "Import bankovních výpisů"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'ImportWizard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(744, 509)
        Me.Controls.Add(Me.ImportWizard_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MinimumSize = New System.Drawing.Size(644, 420)
        Me.Name = "ImportWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import bankovních výpisů"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.TxtErr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboFiltr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.txt_Err2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ImportWizard_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
