Partial Class FrmSmlouva
    Inherits Ixleza.Controls.IForm

    Friend WithEvents FrmSmlouva_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents BtnCisPozice2 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCisPozice1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Smlouvy_Poznamky As Core.Notes
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tbDetail As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSmlouva))
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim dateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim dateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim dateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim dateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim dateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Smlouvy_Polozky1 = New Ralrolix_Smlouvy_Polozky
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Smlouvy_Prilohy1 = New Synaptic_Smlouvy_Prilohy
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Files_Attached1 = New Core.FilesView
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Smlouvy_Poznamky = New Core.Notes
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.LblCelkem = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.BtnCis1 = New Ixleza.Controls.IStandardButton
        Me.ContractTypeCombo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.DT_PlatnostDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.DT_PlatnostOd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.TxtCislo = New Ixleza.Controls.ITextEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.DT_Datum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.ChkNeurcito = New Ixleza.Controls.IStandardCheckBox
        Me.AX_ObchodniPripad1 = New Core.AX_ObchodniPripad
        Me.CboPozice1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.TxtPodepsal_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.TxtPodpisMisto_1 = New Ixleza.Controls.ITextEditor
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.DT_Podpis_1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.AX_Zakaznik2 = New Ixleza.Partneri.ctlPartner
        Me.TxtPodepsal_2 = New Ixleza.Controls.ITextEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.DT_Podpis_2 = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label15 = New Ixleza.Controls.ILabel
        Me.TxtPodpisMisto_2 = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.CboPozice2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel18899 = New Ixleza.Controls.ILabel
        Me.AX_Sidlo1 = New Core.AX_Sidlo
        Me.UltraLabel28899 = New Ixleza.Controls.ILabel
        Me.TxtPredmet = New Ixleza.Controls.ITextEditor
        Me.ChkAutoPlatba = New Ixleza.Controls.IStandardCheckBox
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.FrmSmlouva_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.tbDetail = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.BtnCisPozice1 = New Ixleza.Controls.IStandardButton
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.BtnCisPozice2 = New Ixleza.Controls.IStandardButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl24.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ContractTypeCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_PlatnostDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_PlatnostOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNeurcito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPozice1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPodepsal_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPodpisMisto_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Podpis_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPodepsal_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Podpis_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPodpisMisto_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPozice2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAutoPlatba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmSmlouva_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tbDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDetail.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Synaptic_Smlouvy_Polozky1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(974, 221)
        '
        'Synaptic_Smlouvy_Polozky1
        '
        Me.Synaptic_Smlouvy_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Smlouvy_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Smlouvy_Polozky1.Name = "Synaptic_Smlouvy_Polozky1"
        Me.Synaptic_Smlouvy_Polozky1.Size = New System.Drawing.Size(974, 221)
        Me.Synaptic_Smlouvy_Polozky1.TabIndex = 38
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Synaptic_Smlouvy_Prilohy1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(974, 221)
        '
        'Synaptic_Smlouvy_Prilohy1
        '
        Me.Synaptic_Smlouvy_Prilohy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Smlouvy_Prilohy1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Smlouvy_Prilohy1.Name = "Synaptic_Smlouvy_Prilohy1"
        Me.Synaptic_Smlouvy_Prilohy1.Size = New System.Drawing.Size(974, 221)
        Me.Synaptic_Smlouvy_Prilohy1.TabIndex = 0
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.Files_Attached1)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(974, 221)
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(974, 221)
        Me.Files_Attached1.TabIndex = 304
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Smlouvy_Poznamky)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(974, 221)
        '
        'Smlouvy_Poznamky
        '
        Me.Smlouvy_Poznamky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Smlouvy_Poznamky.Location = New System.Drawing.Point(0, 0)
        Me.Smlouvy_Poznamky.Name = "Smlouvy_Poznamky"
        Me.Smlouvy_Poznamky.Size = New System.Drawing.Size(974, 221)
        Me.Smlouvy_Poznamky.TabIndex = 0
        Me.Smlouvy_Poznamky.Typ = CType(-1, Core.IO.Files.Enums.AttachDocType)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.LblCelkem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 544)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(986, 33)
        Me.Panel1.TabIndex = 304
        '
        'Label17
        '
        appearance11.TextHAlignAsString = "Right"
        appearance11.TextVAlignAsString = "Middle"
        Me.Label17.Appearance = appearance11
        Me.Label17.AutoSize = True
        Me.Label17.AutoTranslate = True
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label17.Location = New System.Drawing.Point(637, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Drawing.Size(10, 0)
        Me.Label17.Size = New System.Drawing.Size(217, 33)
        Me.Label17.TabIndex = 308
        Me.Label17.Tag = "<LS:145#>"
        Me.Label17.Text = "Zůstatková výše pohledávky/závazku :"
        '
        'LblCelkem
        '
        appearance168.FontData.BoldAsString = "True"
        appearance168.FontData.SizeInPoints = 12.0!
        appearance168.TextHAlignAsString = "Right"
        appearance168.TextVAlignAsString = "Middle"
        Me.LblCelkem.Appearance = appearance168
        Me.LblCelkem.AutoSize = True
        Me.LblCelkem.AutoTranslate = False
        Me.LblCelkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCelkem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCelkem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCelkem.Location = New System.Drawing.Point(854, 0)
        Me.LblCelkem.Name = "LblCelkem"
        Me.LblCelkem.Padding = New System.Drawing.Size(10, 0)
        Me.LblCelkem.Size = New System.Drawing.Size(132, 33)
        Me.LblCelkem.TabIndex = 307
        Me.LblCelkem.Text = "0 000 000,00,-"
        '
        'Label1
        '
        appearance81.TextHAlignAsString = "Right"
        appearance81.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = appearance81
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(475, 246)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 317
        Me.Label1.Tag = "<LS:17#>"
        Me.Label1.Text = "Obchodní případ :"
        '
        'BtnCis1
        '
        Me.BtnCis1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance96.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.BtnCis1.Appearance = appearance96
        Me.BtnCis1.AutoTranslate = True
        Me.BtnCis1.BackColorInternal = System.Drawing.Color.White
        Me.BtnCis1.ForeColor = System.Drawing.Color.Black
        Me.BtnCis1.Location = New System.Drawing.Point(954, 55)
        Me.BtnCis1.Name = "BtnCis1"
        Me.BtnCis1.Size = New System.Drawing.Size(23, 19)
        Me.BtnCis1.TabIndex = 304
        Me.BtnCis1.TabStop = False
        '
        'ContractTypeCombo
        '
        Me.ContractTypeCombo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContractTypeCombo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ContractTypeCombo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.ContractTypeCombo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ContractTypeCombo.Location = New System.Drawing.Point(585, 55)
        Me.ContractTypeCombo.Name = "ContractTypeCombo"
        Me.ContractTypeCombo.Size = New System.Drawing.Size(367, 19)
        Me.ContractTypeCombo.TabIndex = 291
        Me.ContractTypeCombo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label36
        '
        appearance1.TextHAlignAsString = "Right"
        appearance1.TextVAlignAsString = "Middle"
        Me.Label36.Appearance = appearance1
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(471, 55)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(112, 20)
        Me.Label36.TabIndex = 290
        Me.Label36.Tag = "<LS:13#>"
        Me.Label36.Text = "Typ smlouvy :"
        '
        'DT_PlatnostDo
        '
        Me.DT_PlatnostDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_PlatnostDo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.DT_PlatnostDo.DateButtons.Add(dateButton4)
        Me.DT_PlatnostDo.Location = New System.Drawing.Point(585, 221)
        Me.DT_PlatnostDo.Name = "DT_PlatnostDo"
        Me.DT_PlatnostDo.NonAutoSizeHeight = 23
        Me.DT_PlatnostDo.Size = New System.Drawing.Size(94, 21)
        Me.DT_PlatnostDo.TabIndex = 120
        Me.DT_PlatnostDo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_PlatnostDo.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label6
        '
        appearance8.TextHAlignAsString = "Right"
        appearance8.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = appearance8
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(473, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.TabIndex = 121
        Me.Label6.Tag = "<LS:16#>"
        Me.Label6.Text = "Platná do :"
        '
        'DT_PlatnostOd
        '
        Me.DT_PlatnostOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_PlatnostOd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.DT_PlatnostOd.DateButtons.Add(dateButton3)
        Me.DT_PlatnostOd.Location = New System.Drawing.Point(585, 198)
        Me.DT_PlatnostOd.Name = "DT_PlatnostOd"
        Me.DT_PlatnostOd.NonAutoSizeHeight = 23
        Me.DT_PlatnostOd.Size = New System.Drawing.Size(94, 21)
        Me.DT_PlatnostOd.TabIndex = 118
        Me.DT_PlatnostOd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_PlatnostOd.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label4
        '
        appearance7.TextHAlignAsString = "Right"
        appearance7.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = appearance7
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(473, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.TabIndex = 119
        Me.Label4.Tag = "<LS:15#>"
        Me.Label4.Text = "Platná od :"
        '
        'TxtCislo
        '
        Me.TxtCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCislo.AutoTranslate = True
        Me.TxtCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCislo.Location = New System.Drawing.Point(585, 34)
        Me.TxtCislo.Name = "TxtCislo"
        Me.TxtCislo.Size = New System.Drawing.Size(392, 19)
        Me.TxtCislo.TabIndex = 117
        Me.TxtCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        appearance6.TextHAlignAsString = "Right"
        appearance6.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = appearance6
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(471, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 20)
        Me.Label2.TabIndex = 116
        Me.Label2.Tag = "<LS:12#>"
        Me.Label2.Text = "Číslo smlouvy :"
        '
        'DT_Datum
        '
        Me.DT_Datum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Datum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.DT_Datum.DateButtons.Add(dateButton2)
        Me.DT_Datum.Location = New System.Drawing.Point(585, 175)
        Me.DT_Datum.Name = "DT_Datum"
        Me.DT_Datum.NonAutoSizeHeight = 23
        Me.DT_Datum.Size = New System.Drawing.Size(94, 21)
        Me.DT_Datum.TabIndex = 112
        Me.DT_Datum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Datum.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label5
        '
        appearance3.TextHAlignAsString = "Right"
        appearance3.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = appearance3
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(473, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.TabIndex = 115
        Me.Label5.Tag = "<LS:14#>"
        Me.Label5.Text = "Datum podpisu :"
        '
        'Label21
        '
        appearance4.TextHAlignAsString = "Right"
        appearance4.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = appearance4
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(471, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 20)
        Me.Label21.TabIndex = 114
        Me.Label21.Tag = "<LS:11#>"
        Me.Label21.Text = "Interní číslo :"
        '
        'LblCislo
        '
        Me.LblCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance5.ForeColor = System.Drawing.Color.Black
        appearance5.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = appearance5
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(585, 8)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(392, 20)
        Me.LblCislo.TabIndex = 113
        Me.LblCislo.Text = "2003001001"
        '
        'ChkNeurcito
        '
        Me.ChkNeurcito.AutoTranslate = True
        Me.ChkNeurcito.BackColor = System.Drawing.Color.Transparent
        Me.ChkNeurcito.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkNeurcito.Location = New System.Drawing.Point(683, 223)
        Me.ChkNeurcito.Name = "ChkNeurcito"
        Me.ChkNeurcito.Size = New System.Drawing.Size(130, 18)
        Me.ChkNeurcito.TabIndex = 305
        Me.ChkNeurcito.Tag = "<LS:18#>"
        Me.ChkNeurcito.Text = "Neurčito"
        '
        'AX_ObchodniPripad1
        '
        Me.AX_ObchodniPripad1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AX_ObchodniPripad1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_ObchodniPripad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_ObchodniPripad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_ObchodniPripad1.Format = Core.AX_ObchodniPripad.AXFormat.Souvislý
        Me.AX_ObchodniPripad1.IDKontakt = -1
        Me.AX_ObchodniPripad1.IDPripad = -1
        Me.AX_ObchodniPripad1.IsReadOnly = False
        Me.AX_ObchodniPripad1.Location = New System.Drawing.Point(585, 244)
        Me.AX_ObchodniPripad1.Name = "AX_ObchodniPripad1"
        Me.AX_ObchodniPripad1.Size = New System.Drawing.Size(386, 22)
        Me.AX_ObchodniPripad1.TabIndex = 316
        Me.AX_ObchodniPripad1.View_AddButton = True
        Me.AX_ObchodniPripad1.View_ClearButton = True
        Me.AX_ObchodniPripad1.View_EditButton = True
        Me.AX_ObchodniPripad1.View_GetButton = True
        '
        'CboPozice1
        '
        Me.CboPozice1.AutoSize = False
        Me.CboPozice1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPozice1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboPozice1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboPozice1.Location = New System.Drawing.Point(89, 12)
        Me.CboPozice1.Name = "CboPozice1"
        Me.CboPozice1.Size = New System.Drawing.Size(349, 18)
        Me.CboPozice1.TabIndex = 142
        Me.CboPozice1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPodepsal_1
        '
        Me.TxtPodepsal_1.AutoSize = False
        Me.TxtPodepsal_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPodepsal_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.TxtPodepsal_1.Location = New System.Drawing.Point(110, 91)
        Me.TxtPodepsal_1.Name = "TxtPodepsal_1"
        Me.TxtPodepsal_1.Size = New System.Drawing.Size(328, 19)
        Me.TxtPodepsal_1.TabIndex = 293
        Me.TxtPodepsal_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label10
        '
        appearance30.BackColor = System.Drawing.Color.Transparent
        appearance30.TextHAlignAsString = "Right"
        appearance30.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = appearance30
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(12, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 20)
        Me.Label10.TabIndex = 117
        Me.Label10.Tag = "<LS:5#>"
        Me.Label10.Text = "Podepsáno dne :"
        '
        'TxtPodpisMisto_1
        '
        Me.TxtPodpisMisto_1.AutoSize = False
        Me.TxtPodpisMisto_1.AutoTranslate = True
        Me.TxtPodpisMisto_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPodpisMisto_1.Location = New System.Drawing.Point(230, 71)
        Me.TxtPodpisMisto_1.Name = "TxtPodpisMisto_1"
        Me.TxtPodpisMisto_1.Size = New System.Drawing.Size(208, 19)
        Me.TxtPodpisMisto_1.TabIndex = 121
        Me.TxtPodpisMisto_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label12
        '
        appearance32.BackColor = System.Drawing.Color.Transparent
        appearance32.TextHAlignAsString = "Right"
        appearance32.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = appearance32
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(208, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 18)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "v :"
        '
        'Label11
        '
        appearance31.BackColor = System.Drawing.Color.Transparent
        appearance31.TextHAlignAsString = "Right"
        appearance31.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = appearance31
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(12, 91)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 20)
        Me.Label11.TabIndex = 118
        Me.Label11.Tag = "<LS:6#>"
        Me.Label11.Text = "Podepsal :"
        '
        'DT_Podpis_1
        '
        Me.DT_Podpis_1.AutoSize = False
        Me.DT_Podpis_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Podpis_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.DT_Podpis_1.DateButtons.Add(dateButton5)
        Me.DT_Podpis_1.Location = New System.Drawing.Point(110, 71)
        Me.DT_Podpis_1.Name = "DT_Podpis_1"
        Me.DT_Podpis_1.NonAutoSizeHeight = 23
        Me.DT_Podpis_1.Size = New System.Drawing.Size(96, 19)
        Me.DT_Podpis_1.TabIndex = 116
        Me.DT_Podpis_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Podpis_1.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'AX_Zakaznik2
        '
        Me.AX_Zakaznik2.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik2.HledanyText = ""
        Me.AX_Zakaznik2.HoldSearchHistory = False
        Me.AX_Zakaznik2.IDKontakt = -1
        Me.AX_Zakaznik2.Location = New System.Drawing.Point(12, 139)
        Me.AX_Zakaznik2.Name = "AX_Zakaznik2"
        Me.AX_Zakaznik2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik2.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik2.Size = New System.Drawing.Size(428, 78)
        Me.AX_Zakaznik2.TabIndex = 0
        Me.AX_Zakaznik2.ToolsVisible = True
        Me.AX_Zakaznik2.ViewAddButton = True
        Me.AX_Zakaznik2.ViewAdresa = False
        Me.AX_Zakaznik2.ViewBankUcty = False
        Me.AX_Zakaznik2.ViewClearButton = False
        Me.AX_Zakaznik2.ViewDopravy = False
        Me.AX_Zakaznik2.ViewFormyUhrady = False
        Me.AX_Zakaznik2.ViewHledani = True
        Me.AX_Zakaznik2.ViewIcoDic = True
        Me.AX_Zakaznik2.ViewLokace = False
        Me.AX_Zakaznik2.ViewMena = False
        Me.AX_Zakaznik2.ViewMesto = False
        Me.AX_Zakaznik2.ViewNazev = True
        Me.AX_Zakaznik2.ViewPrijemce = False
        Me.AX_Zakaznik2.ViewProvozovny = False
        Me.AX_Zakaznik2.ViewStat = False
        Me.AX_Zakaznik2.ViewVystrahy = False
        Me.AX_Zakaznik2.ViewZkratka = False
        '
        'TxtPodepsal_2
        '
        Me.TxtPodepsal_2.AutoSize = False
        Me.TxtPodepsal_2.AutoTranslate = True
        Me.TxtPodepsal_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPodepsal_2.Location = New System.Drawing.Point(112, 243)
        Me.TxtPodepsal_2.Name = "TxtPodepsal_2"
        Me.TxtPodepsal_2.Size = New System.Drawing.Size(326, 19)
        Me.TxtPodepsal_2.TabIndex = 119
        Me.TxtPodepsal_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label14
        '
        appearance34.BackColor = System.Drawing.Color.Transparent
        appearance34.TextHAlignAsString = "Right"
        appearance34.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = appearance34
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(14, 243)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 20)
        Me.Label14.TabIndex = 118
        Me.Label14.Tag = "<LS:9#>"
        Me.Label14.Text = "Podepsal :"
        '
        'DT_Podpis_2
        '
        Me.DT_Podpis_2.AutoSize = False
        Me.DT_Podpis_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Podpis_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.DT_Podpis_2.DateButtons.Add(dateButton6)
        Me.DT_Podpis_2.Location = New System.Drawing.Point(112, 221)
        Me.DT_Podpis_2.Name = "DT_Podpis_2"
        Me.DT_Podpis_2.NonAutoSizeHeight = 23
        Me.DT_Podpis_2.Size = New System.Drawing.Size(98, 20)
        Me.DT_Podpis_2.TabIndex = 116
        Me.DT_Podpis_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Podpis_2.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label15
        '
        appearance2.BackColor = System.Drawing.Color.Transparent
        appearance2.TextHAlignAsString = "Right"
        appearance2.TextVAlignAsString = "Middle"
        Me.Label15.Appearance = appearance2
        Me.Label15.AutoTranslate = True
        Me.Label15.BackColorInternal = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(12, 223)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 20)
        Me.Label15.TabIndex = 117
        Me.Label15.Tag = "<LS:8#>"
        Me.Label15.Text = "Podepsáno dne :"
        '
        'TxtPodpisMisto_2
        '
        Me.TxtPodpisMisto_2.AutoSize = False
        Me.TxtPodpisMisto_2.AutoTranslate = True
        Me.TxtPodpisMisto_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPodpisMisto_2.Location = New System.Drawing.Point(234, 221)
        Me.TxtPodpisMisto_2.Name = "TxtPodpisMisto_2"
        Me.TxtPodpisMisto_2.Size = New System.Drawing.Size(204, 20)
        Me.TxtPodpisMisto_2.TabIndex = 121
        Me.TxtPodpisMisto_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label13
        '
        appearance33.BackColor = System.Drawing.Color.Transparent
        appearance33.TextHAlignAsString = "Right"
        appearance33.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = appearance33
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(210, 223)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 18)
        Me.Label13.TabIndex = 120
        Me.Label13.Text = "v :"
        '
        'CboPozice2
        '
        Me.CboPozice2.AutoSize = False
        Me.CboPozice2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPozice2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboPozice2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboPozice2.Location = New System.Drawing.Point(89, 121)
        Me.CboPozice2.Name = "CboPozice2"
        Me.CboPozice2.Size = New System.Drawing.Size(349, 18)
        Me.CboPozice2.TabIndex = 142
        Me.CboPozice2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel18899
        '
        appearance9.BackColor = System.Drawing.Color.Transparent
        appearance9.FontData.BoldAsString = "True"
        appearance9.TextHAlignAsString = "Right"
        appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel18899.Appearance = appearance9
        Me.UltraLabel18899.AutoTranslate = True
        Me.UltraLabel18899.Location = New System.Drawing.Point(3, 12)
        Me.UltraLabel18899.Name = "UltraLabel18899"
        Me.UltraLabel18899.Size = New System.Drawing.Size(80, 18)
        Me.UltraLabel18899.TabIndex = 304
        Me.UltraLabel18899.Tag = ""
        Me.UltraLabel18899.Text = "Strana 1."
        '
        'AX_Sidlo1
        '
        Me.AX_Sidlo1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Sidlo1.Location = New System.Drawing.Point(12, 33)
        Me.AX_Sidlo1.Name = "AX_Sidlo1"
        Me.AX_Sidlo1.Size = New System.Drawing.Size(426, 34)
        Me.AX_Sidlo1.TabIndex = 144
        Me.AX_Sidlo1.ViewAdresa = False
        Me.AX_Sidlo1.ViewIcoDic = True
        Me.AX_Sidlo1.ViewMesto = False
        Me.AX_Sidlo1.ViewNazev = True
        '
        'UltraLabel28899
        '
        appearance10.BackColor = System.Drawing.Color.Transparent
        appearance10.FontData.BoldAsString = "True"
        appearance10.TextHAlignAsString = "Right"
        appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel28899.Appearance = appearance10
        Me.UltraLabel28899.AutoTranslate = True
        Me.UltraLabel28899.Location = New System.Drawing.Point(3, 121)
        Me.UltraLabel28899.Name = "UltraLabel28899"
        Me.UltraLabel28899.Size = New System.Drawing.Size(80, 18)
        Me.UltraLabel28899.TabIndex = 305
        Me.UltraLabel28899.Tag = ""
        Me.UltraLabel28899.Text = "Strana 2."
        '
        'TxtPredmet
        '
        Me.TxtPredmet.AcceptsReturn = True
        Me.TxtPredmet.AcceptsTab = True
        Me.TxtPredmet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPredmet.AutoTranslate = True
        Me.TxtPredmet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPredmet.Location = New System.Drawing.Point(585, 76)
        Me.TxtPredmet.Multiline = True
        Me.TxtPredmet.Name = "TxtPredmet"
        Me.TxtPredmet.Size = New System.Drawing.Size(392, 97)
        Me.TxtPredmet.TabIndex = 304
        Me.TxtPredmet.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkAutoPlatba
        '
        Me.ChkAutoPlatba.AutoTranslate = True
        Me.ChkAutoPlatba.Location = New System.Drawing.Point(12, 13)
        Me.ChkAutoPlatba.Name = "ChkAutoPlatba"
        Me.ChkAutoPlatba.Size = New System.Drawing.Size(348, 18)
        Me.ChkAutoPlatba.TabIndex = 6
        Me.ChkAutoPlatba.Tag = "<LS:20#>"
        Me.ChkAutoPlatba.Text = "Úhradu závazků z této smlouvy provádí banka automaticky"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(905, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 5
        Me.BtnStorno.Tag = "<LS:22#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance171.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = appearance171
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(827, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:21#>"
        Me.BtnOK.Text = "Uložit"
        '
        'FrmSmlouva_Fill_Panel
        '
        Me.FrmSmlouva_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmSmlouva_Fill_Panel.Controls.Add(Me.Panel4)
        Me.FrmSmlouva_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmSmlouva_Fill_Panel.Controls.Add(Me.Panel3)
        Me.FrmSmlouva_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmSmlouva_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmSmlouva_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.FrmSmlouva_Fill_Panel.Name = "FrmSmlouva_Fill_Panel"
        Me.FrmSmlouva_Fill_Panel.Size = New System.Drawing.Size(986, 577)
        Me.FrmSmlouva_Fill_Panel.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.tbDetail)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 278)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(986, 266)
        Me.Panel4.TabIndex = 320
        '
        'tbDetail
        '
        Me.tbDetail.AccessibleName = ""
        appearance98.BackColor = System.Drawing.Color.WhiteSmoke
        appearance98.BackColor2 = System.Drawing.Color.White
        appearance98.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        appearance98.BorderColor = System.Drawing.Color.DarkGray
        appearance98.FontData.BoldAsString = "True"
        appearance98.FontData.Name = "Tahoma"
        Me.tbDetail.ActiveTabAppearance = appearance98
        appearance99.BackColor = System.Drawing.SystemColors.Control
        appearance99.BorderColor = System.Drawing.Color.Silver
        Me.tbDetail.Appearance = appearance99
        Me.tbDetail.AutoTranslate = True
        appearance174.BackColor = System.Drawing.Color.WhiteSmoke
        appearance174.BackGradientStyle = Infragistics.Win.GradientStyle.None
        appearance174.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDetail.ClientAreaAppearance = appearance174
        Me.tbDetail.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDetail.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl5)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl8)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl24)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl11)
        Me.tbDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDetail.Location = New System.Drawing.Point(5, 5)
        Me.tbDetail.Name = "tbDetail"
        Me.tbDetail.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDetail.Size = New System.Drawing.Size(976, 256)
        Me.tbDetail.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDetail.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDetail.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        appearance100.BackColor = System.Drawing.SystemColors.Control
        Me.tbDetail.TabHeaderAreaAppearance = appearance100
        Me.tbDetail.TabIndex = 345
        Me.tbDetail.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab7.Key = "Def"
        UltraTab7.TabPage = Me.UltraTabPageControl5
        UltraTab7.Text = "Závazky & pohledávky"
        UltraTab8.Key = "carap"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Dodatky & změny"
        UltraTab6.Key = "oenum"
        UltraTab6.TabPage = Me.UltraTabPageControl24
        UltraTab6.Text = "Přílohy"
        UltraTab3.Key = "Tails"
        UltraTab3.TabPage = Me.UltraTabPageControl11
        UltraTab3.Text = "Poznámky & komentáře"
        Me.tbDetail.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab6, UltraTab3})
        Me.tbDetail.UseAppStyling = False
        Me.tbDetail.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDetail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDetail.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(974, 221)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(701, 285)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MenuSplitterH1)
        Me.Panel3.Controls.Add(Me.BtnCisPozice1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.ILabel1)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.BtnCis1)
        Me.Panel3.Controls.Add(Me.TxtPredmet)
        Me.Panel3.Controls.Add(Me.AX_ObchodniPripad1)
        Me.Panel3.Controls.Add(Me.BtnCisPozice2)
        Me.Panel3.Controls.Add(Me.ChkNeurcito)
        Me.Panel3.Controls.Add(Me.UltraLabel18899)
        Me.Panel3.Controls.Add(Me.LblCislo)
        Me.Panel3.Controls.Add(Me.ContractTypeCombo)
        Me.Panel3.Controls.Add(Me.TxtPodepsal_2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.AX_Zakaznik2)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.UltraLabel28899)
        Me.Panel3.Controls.Add(Me.DT_Datum)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.DT_PlatnostDo)
        Me.Panel3.Controls.Add(Me.CboPozice1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.DT_Podpis_1)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.AX_Sidlo1)
        Me.Panel3.Controls.Add(Me.TxtCislo)
        Me.Panel3.Controls.Add(Me.DT_Podpis_2)
        Me.Panel3.Controls.Add(Me.DT_PlatnostOd)
        Me.Panel3.Controls.Add(Me.TxtPodepsal_1)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.CboPozice2)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.TxtPodpisMisto_2)
        Me.Panel3.Controls.Add(Me.TxtPodpisMisto_1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(986, 278)
        Me.Panel3.TabIndex = 319
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 276)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(986, 2)
        Me.MenuSplitterH1.TabIndex = 382
        '
        'BtnCisPozice1
        '
        appearance164.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Me.BtnCisPozice1.Appearance = appearance164
        Me.BtnCisPozice1.AutoTranslate = True
        Me.BtnCisPozice1.BackColorInternal = System.Drawing.Color.White
        Me.BtnCisPozice1.ForeColor = System.Drawing.Color.Black
        Me.BtnCisPozice1.Location = New System.Drawing.Point(442, 12)
        Me.BtnCisPozice1.Name = "BtnCisPozice1"
        Me.BtnCisPozice1.Size = New System.Drawing.Size(23, 18)
        Me.BtnCisPozice1.TabIndex = 306
        Me.BtnCisPozice1.TabStop = False
        '
        'ILabel1
        '
        appearance94.BackColor = System.Drawing.Color.Transparent
        appearance94.TextHAlignAsString = "Right"
        appearance94.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = appearance94
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.White
        Me.ILabel1.Location = New System.Drawing.Point(487, 76)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(96, 20)
        Me.ILabel1.TabIndex = 308
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Předmět smlouvy:"
        '
        'BtnCisPozice2
        '
        appearance97.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.BtnCisPozice2.Appearance = appearance97
        Me.BtnCisPozice2.AutoTranslate = True
        Me.BtnCisPozice2.BackColorInternal = System.Drawing.Color.White
        Me.BtnCisPozice2.ForeColor = System.Drawing.Color.Black
        Me.BtnCisPozice2.Location = New System.Drawing.Point(442, 121)
        Me.BtnCisPozice2.Name = "BtnCisPozice2"
        Me.BtnCisPozice2.Size = New System.Drawing.Size(23, 18)
        Me.BtnCisPozice2.TabIndex = 307
        Me.BtnCisPozice2.TabStop = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(833, 247)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.ChkAutoPlatba)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 619)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(986, 44)
        Me.Panel2.TabIndex = 378
        '
        'UltraLabel3
        '
        appearance166.BackColor = System.Drawing.Color.DeepSkyBlue
        appearance166.BackColor2 = System.Drawing.Color.SteelBlue
        appearance166.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel3.Appearance = appearance166
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(986, 1)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Smlouva"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_Suggestions2
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(986, 42)
        Me.ICaptionEditForm1.TabIndex = 380
        '
        'FrmSmlouva
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(986, 663)
        Me.Controls.Add(Me.FrmSmlouva_Fill_Panel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MaximizeBox = False
        Me.Name = "FrmSmlouva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Smlouva"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ContractTypeCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_PlatnostDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_PlatnostOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNeurcito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPozice1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPodepsal_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPodpisMisto_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Podpis_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPodepsal_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Podpis_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPodpisMisto_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPozice2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAutoPlatba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmSmlouva_Fill_Panel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDetail.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
    Friend WithEvents AX_Zakaznik2 As Ixleza.Partneri.ctlPartner
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents CboPozice1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboPozice2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ContractTypeCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DT_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_PlatnostOd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_PlatnostDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCis1 As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPodpisMisto_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents DT_Podpis_1 As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtPodpisMisto_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPodepsal_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents DT_Podpis_2 As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtPodepsal_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents AX_Sidlo1 As Core.AX_Sidlo
    Friend WithEvents ChkNeurcito As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Synaptic_Smlouvy_Polozky1 As Ralrolix_Smlouvy_Polozky
    Friend WithEvents Synaptic_Smlouvy_Prilohy1 As Synaptic_Smlouvy_Prilohy
    Friend WithEvents ChkAutoPlatba As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtPredmet As Ixleza.Controls.ITextEditor
    Friend WithEvents Label17 As Ixleza.Controls.ILabel
    Friend WithEvents LblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel18899 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel28899 As Ixleza.Controls.ILabel
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
End Class
