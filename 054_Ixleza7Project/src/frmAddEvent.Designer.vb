<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEvent
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
    Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
    Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
    Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.btnGetCustomer = New Ixleza.Controls.IStandardButton()
    Me.btn2Hod = New Infragistics.Win.Misc.UltraButton()
    Me.btn1Hod = New Infragistics.Win.Misc.UltraButton()
    Me.btn30Min = New Infragistics.Win.Misc.UltraButton()
    Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
    Me.dtFinishMinute = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.dtFinishHour = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.dtFinish = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
    Me.dtStartMinute = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.dtStartHour = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.lblPriorityFlag = New Infragistics.Win.Misc.UltraLabel()
    Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
    Me.tbPriority = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
    Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
    Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
    Me.cboSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.txtNazev = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
    Me.cboZdroje = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
    Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
    Me.txtPoznamky = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
    Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
    Me.dtStart = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
    Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
    Me.Notes1 = New Core.Notes()
    Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
    Me.btnRecur = New Infragistics.Win.Misc.UltraButton()
    Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
    Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
    Me.lblCreatedDate = New Infragistics.Win.Misc.UltraLabel()
    Me.btnOK = New Infragistics.Win.Misc.UltraButton()
    Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
    Me.lblChangedDate = New Infragistics.Win.Misc.UltraLabel()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
    Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
    Me.Panel4 = New System.Windows.Forms.Panel()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.UltraTabPageControl1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    CType(Me.dtFinishMinute, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtFinishHour, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtFinish, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtStartMinute, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtStartHour, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tbPriority, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboZdroje, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPoznamky, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtStart, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraTabPageControl3.SuspendLayout()
    Me.UltraTabPageControl2.SuspendLayout()
    Me.Panel3.SuspendLayout()
    CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraTabControl1.SuspendLayout()
    Me.Panel4.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'UltraTabPageControl1
    '
    Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
    Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 28)
    Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
    Me.UltraTabPageControl1.Size = New System.Drawing.Size(871, 452)
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.btnGetCustomer)
    Me.Panel2.Controls.Add(Me.btn2Hod)
    Me.Panel2.Controls.Add(Me.btn1Hod)
    Me.Panel2.Controls.Add(Me.btn30Min)
    Me.Panel2.Controls.Add(Me.UltraLabel2)
    Me.Panel2.Controls.Add(Me.dtFinishMinute)
    Me.Panel2.Controls.Add(Me.dtFinishHour)
    Me.Panel2.Controls.Add(Me.dtFinish)
    Me.Panel2.Controls.Add(Me.dtStartMinute)
    Me.Panel2.Controls.Add(Me.dtStartHour)
    Me.Panel2.Controls.Add(Me.lblPriorityFlag)
    Me.Panel2.Controls.Add(Me.UltraLabel13)
    Me.Panel2.Controls.Add(Me.tbPriority)
    Me.Panel2.Controls.Add(Me.UltraLabel7)
    Me.Panel2.Controls.Add(Me.UltraLabel1)
    Me.Panel2.Controls.Add(Me.cboSkupina)
    Me.Panel2.Controls.Add(Me.txtNazev)
    Me.Panel2.Controls.Add(Me.cboZdroje)
    Me.Panel2.Controls.Add(Me.UltraLabel5)
    Me.Panel2.Controls.Add(Me.UltraLabel6)
    Me.Panel2.Controls.Add(Me.txtPoznamky)
    Me.Panel2.Controls.Add(Me.UltraLabel9)
    Me.Panel2.Controls.Add(Me.dtStart)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(871, 452)
    Me.Panel2.TabIndex = 0
    '
    'btnGetCustomer
    '
    Me.btnGetCustomer.AutoTranslate = True
    Me.btnGetCustomer.Location = New System.Drawing.Point(785, 93)
    Me.btnGetCustomer.Name = "btnGetCustomer"
    Me.btnGetCustomer.Size = New System.Drawing.Size(75, 23)
    Me.btnGetCustomer.TabIndex = 164
    Me.btnGetCustomer.Text = "..."
    '
    'btn2Hod
    '
    Me.btn2Hod.Location = New System.Drawing.Point(812, 12)
    Me.btn2Hod.Name = "btn2Hod"
    Me.btn2Hod.Size = New System.Drawing.Size(50, 32)
    Me.btn2Hod.TabIndex = 8
    Me.btn2Hod.Text = "2 hod"
    '
    'btn1Hod
    '
    Me.btn1Hod.Location = New System.Drawing.Point(761, 12)
    Me.btn1Hod.Name = "btn1Hod"
    Me.btn1Hod.Size = New System.Drawing.Size(50, 32)
    Me.btn1Hod.TabIndex = 7
    Me.btn1Hod.Text = "1 hod"
    '
    'btn30Min
    '
    Me.btn30Min.Location = New System.Drawing.Point(710, 12)
    Me.btn30Min.Name = "btn30Min"
    Me.btn30Min.Size = New System.Drawing.Size(50, 32)
    Me.btn30Min.TabIndex = 6
    Me.btn30Min.Text = "30 min"
    '
    'UltraLabel2
    '
    Appearance1.BackColor = System.Drawing.Color.Transparent
    Appearance1.TextHAlignAsString = "Right"
    Appearance1.TextVAlignAsString = "Middle"
    Me.UltraLabel2.Appearance = Appearance1
    Me.UltraLabel2.Location = New System.Drawing.Point(403, 12)
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.UltraLabel2.Size = New System.Drawing.Size(46, 32)
    Me.UltraLabel2.TabIndex = 163
    Me.UltraLabel2.Text = "Konec"
    '
    'dtFinishMinute
    '
    Appearance16.TextHAlignAsString = "Center"
    Appearance16.TextVAlignAsString = "Middle"
    Me.dtFinishMinute.Appearance = Appearance16
    Me.dtFinishMinute.AutoSize = False
    Me.dtFinishMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.dtFinishMinute.FormatString = "#00"
    Me.dtFinishMinute.Location = New System.Drawing.Point(648, 12)
    Me.dtFinishMinute.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
    Me.dtFinishMinute.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    Me.dtFinishMinute.MaskInput = "nn"
    Me.dtFinishMinute.MaxValue = 60
    Me.dtFinishMinute.MinValue = 0
    Me.dtFinishMinute.Name = "dtFinishMinute"
    Me.dtFinishMinute.Size = New System.Drawing.Size(60, 32)
    Me.dtFinishMinute.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
    Me.dtFinishMinute.SpinIncrement = 15
    Me.dtFinishMinute.TabIndex = 5
    '
    'dtFinishHour
    '
    Appearance2.TextHAlignAsString = "Center"
    Appearance2.TextVAlignAsString = "Middle"
    Me.dtFinishHour.Appearance = Appearance2
    Me.dtFinishHour.AutoSize = False
    Me.dtFinishHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.dtFinishHour.FormatString = "#00"
    Me.dtFinishHour.Location = New System.Drawing.Point(586, 12)
    Me.dtFinishHour.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
    Me.dtFinishHour.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    Me.dtFinishHour.MaskInput = "nn"
    Me.dtFinishHour.MaxValue = 24
    Me.dtFinishHour.MinValue = 0
    Me.dtFinishHour.Name = "dtFinishHour"
    Me.dtFinishHour.Size = New System.Drawing.Size(60, 32)
    Me.dtFinishHour.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
    Me.dtFinishHour.TabIndex = 4
    '
    'dtFinish
    '
    Appearance3.FontData.SizeInPoints = 14.0!
    Appearance3.TextVAlignAsString = "Middle"
    Me.dtFinish.Appearance = Appearance3
    Me.dtFinish.AutoSize = False
    Me.dtFinish.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
    Me.dtFinish.Location = New System.Drawing.Point(451, 12)
    Me.dtFinish.Name = "dtFinish"
    Me.dtFinish.Size = New System.Drawing.Size(133, 32)
    Me.dtFinish.TabIndex = 3
    Me.dtFinish.Value = Nothing
    '
    'dtStartMinute
    '
    Appearance4.TextHAlignAsString = "Center"
    Appearance4.TextVAlignAsString = "Middle"
    Me.dtStartMinute.Appearance = Appearance4
    Me.dtStartMinute.AutoSize = False
    Me.dtStartMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.dtStartMinute.FormatString = "#00"
    Me.dtStartMinute.Location = New System.Drawing.Point(339, 12)
    Me.dtStartMinute.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
    Me.dtStartMinute.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    Me.dtStartMinute.MaskInput = "nn"
    Me.dtStartMinute.MaxValue = 60
    Me.dtStartMinute.MinValue = 0
    Me.dtStartMinute.Name = "dtStartMinute"
    Me.dtStartMinute.Size = New System.Drawing.Size(60, 32)
    Me.dtStartMinute.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
    Me.dtStartMinute.SpinIncrement = 15
    Me.dtStartMinute.TabIndex = 2
    '
    'dtStartHour
    '
    Appearance5.TextHAlignAsString = "Center"
    Appearance5.TextVAlignAsString = "Middle"
    Me.dtStartHour.Appearance = Appearance5
    Me.dtStartHour.AutoSize = False
    Me.dtStartHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.dtStartHour.FormatString = "#00"
    Me.dtStartHour.Location = New System.Drawing.Point(277, 12)
    Me.dtStartHour.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
    Me.dtStartHour.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    Me.dtStartHour.MaskInput = "nn"
    Me.dtStartHour.MaxValue = 24
    Me.dtStartHour.MinValue = 0
    Me.dtStartHour.Name = "dtStartHour"
    Me.dtStartHour.Size = New System.Drawing.Size(60, 32)
    Me.dtStartHour.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
    Me.dtStartHour.TabIndex = 1
    '
    'lblPriorityFlag
    '
    Me.lblPriorityFlag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance6.BackColor = System.Drawing.Color.White
    Appearance6.BackColor2 = System.Drawing.Color.White
    Appearance6.BorderColor = System.Drawing.Color.Silver
    Appearance6.FontData.BoldAsString = "True"
    Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
    Appearance6.TextHAlignAsString = "Center"
    Appearance6.TextVAlignAsString = "Middle"
    Me.lblPriorityFlag.Appearance = Appearance6
    Me.lblPriorityFlag.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
    Me.lblPriorityFlag.Location = New System.Drawing.Point(783, 413)
    Me.lblPriorityFlag.Name = "lblPriorityFlag"
    Me.lblPriorityFlag.Size = New System.Drawing.Size(31, 21)
    Me.lblPriorityFlag.TabIndex = 157
    Me.lblPriorityFlag.Text = "0"
    '
    'UltraLabel13
    '
    Me.UltraLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance7.BackColor = System.Drawing.Color.Transparent
    Appearance7.TextHAlignAsString = "Right"
    Appearance7.TextVAlignAsString = "Middle"
    Me.UltraLabel13.Appearance = Appearance7
    Me.UltraLabel13.Location = New System.Drawing.Point(586, 412)
    Me.UltraLabel13.Name = "UltraLabel13"
    Me.UltraLabel13.Size = New System.Drawing.Size(63, 21)
    Me.UltraLabel13.TabIndex = 156
    Me.UltraLabel13.Text = "Priorita"
    '
    'tbPriority
    '
    Me.tbPriority.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance8.BackColor = System.Drawing.Color.Transparent
    Appearance8.BackColor2 = System.Drawing.Color.Transparent
    Me.tbPriority.Appearance = Appearance8
    Me.tbPriority.AutoSize = False
    Me.tbPriority.BackColor = System.Drawing.Color.Transparent
    Me.tbPriority.BackColorInternal = System.Drawing.Color.Transparent
    Me.tbPriority.ButtonSettings.ButtonLocation = Infragistics.Win.UltraWinEditors.TrackBarButtonLocation.None
    Me.tbPriority.ButtonSettings.ButtonSpacing = 0
    Me.tbPriority.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
    Me.tbPriority.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
    Me.tbPriority.LargeChange = 1
    Me.tbPriority.Location = New System.Drawing.Point(655, 412)
    Me.tbPriority.MaxValue = 4
    Me.tbPriority.MidpointSettings.Extent = 10
    Me.tbPriority.MidpointSettings.Location = Infragistics.Win.UltraWinEditors.TickmarkLocation.TopOrLeft
    Me.tbPriority.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.[False]
    Me.tbPriority.Name = "tbPriority"
    Me.tbPriority.Size = New System.Drawing.Size(133, 21)
    Me.tbPriority.TabIndex = 14
    Me.tbPriority.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.ExcelWithPercent
    '
    'UltraLabel7
    '
    Appearance9.BackColor = System.Drawing.Color.Transparent
    Appearance9.TextHAlignAsString = "Right"
    Appearance9.TextVAlignAsString = "Middle"
    Me.UltraLabel7.Appearance = Appearance9
    Me.UltraLabel7.Location = New System.Drawing.Point(8, 13)
    Me.UltraLabel7.Name = "UltraLabel7"
    Me.UltraLabel7.Size = New System.Drawing.Size(128, 31)
    Me.UltraLabel7.TabIndex = 93
    Me.UltraLabel7.Text = "Začátek"
    '
    'UltraLabel1
    '
    Appearance10.BackColor = System.Drawing.Color.Transparent
    Appearance10.TextHAlignAsString = "Right"
    Appearance10.TextVAlignAsString = "Middle"
    Me.UltraLabel1.Appearance = Appearance10
    Me.UltraLabel1.Location = New System.Drawing.Point(8, 46)
    Me.UltraLabel1.Name = "UltraLabel1"
    Me.UltraLabel1.Size = New System.Drawing.Size(128, 21)
    Me.UltraLabel1.TabIndex = 73
    Me.UltraLabel1.Text = "Událost (název)"
    '
    'cboSkupina
    '
    Me.cboSkupina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cboSkupina.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
    Me.cboSkupina.Location = New System.Drawing.Point(142, 69)
    Me.cboSkupina.Name = "cboSkupina"
    Me.cboSkupina.Size = New System.Drawing.Size(718, 21)
    Me.cboSkupina.TabIndex = 10
    '
    'txtNazev
    '
    Me.txtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtNazev.Location = New System.Drawing.Point(142, 46)
    Me.txtNazev.Name = "txtNazev"
    Me.txtNazev.Size = New System.Drawing.Size(718, 21)
    Me.txtNazev.TabIndex = 9
    '
    'cboZdroje
    '
    Me.cboZdroje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cboZdroje.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
    Me.cboZdroje.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
    Me.cboZdroje.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
    Me.cboZdroje.Location = New System.Drawing.Point(142, 119)
    Me.cboZdroje.Name = "cboZdroje"
    Me.cboZdroje.Size = New System.Drawing.Size(718, 21)
    Me.cboZdroje.TabIndex = 12
    '
    'UltraLabel5
    '
    Appearance11.BackColor = System.Drawing.Color.Transparent
    Appearance11.TextHAlignAsString = "Right"
    Appearance11.TextVAlignAsString = "Middle"
    Me.UltraLabel5.Appearance = Appearance11
    Me.UltraLabel5.Location = New System.Drawing.Point(8, 119)
    Me.UltraLabel5.Name = "UltraLabel5"
    Me.UltraLabel5.Size = New System.Drawing.Size(128, 21)
    Me.UltraLabel5.TabIndex = 78
    Me.UltraLabel5.Text = "Zdroje (osoby)"
    '
    'UltraLabel6
    '
    Appearance12.BackColor = System.Drawing.Color.Transparent
    Appearance12.TextHAlignAsString = "Right"
    Appearance12.TextVAlignAsString = "Middle"
    Me.UltraLabel6.Appearance = Appearance12
    Me.UltraLabel6.Location = New System.Drawing.Point(8, 67)
    Me.UltraLabel6.Name = "UltraLabel6"
    Me.UltraLabel6.Size = New System.Drawing.Size(128, 21)
    Me.UltraLabel6.TabIndex = 79
    Me.UltraLabel6.Text = "Skupina"
    '
    'txtPoznamky
    '
    Me.txtPoznamky.AlwaysInEditMode = True
    Me.txtPoznamky.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtPoznamky.Location = New System.Drawing.Point(142, 152)
    Me.txtPoznamky.Multiline = True
    Me.txtPoznamky.Name = "txtPoznamky"
    Me.txtPoznamky.Scrollbars = System.Windows.Forms.ScrollBars.Both
    Me.txtPoznamky.Size = New System.Drawing.Size(718, 254)
    Me.txtPoznamky.TabIndex = 13
    '
    'UltraLabel9
    '
    Appearance13.BackColor = System.Drawing.Color.Transparent
    Appearance13.TextHAlignAsString = "Right"
    Appearance13.TextVAlignAsString = "Middle"
    Me.UltraLabel9.Appearance = Appearance13
    Me.UltraLabel9.Location = New System.Drawing.Point(8, 152)
    Me.UltraLabel9.Name = "UltraLabel9"
    Me.UltraLabel9.Size = New System.Drawing.Size(128, 21)
    Me.UltraLabel9.TabIndex = 95
    Me.UltraLabel9.Text = "Událost (popis)"
    '
    'dtStart
    '
    Appearance14.FontData.SizeInPoints = 14.0!
    Appearance14.TextVAlignAsString = "Middle"
    Me.dtStart.Appearance = Appearance14
    Me.dtStart.AutoSize = False
    Me.dtStart.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
    Me.dtStart.Location = New System.Drawing.Point(142, 12)
    Me.dtStart.Name = "dtStart"
    Me.dtStart.Size = New System.Drawing.Size(133, 32)
    Me.dtStart.TabIndex = 0
    Me.dtStart.Value = Nothing
    '
    'UltraTabPageControl3
    '
    Me.UltraTabPageControl3.Controls.Add(Me.Notes1)
    Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
    Me.UltraTabPageControl3.Size = New System.Drawing.Size(871, 452)
    '
    'Notes1
    '
    Me.Notes1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Notes1.Location = New System.Drawing.Point(0, 0)
    Me.Notes1.Name = "Notes1"
    Me.Notes1.Size = New System.Drawing.Size(871, 452)
    Me.Notes1.TabIndex = 162
    Me.Notes1.Typ = Core.IO.Files.Enums.AttachDocType.NotSet_or_Multiple
    '
    'UltraTabPageControl2
    '
    Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
    Me.UltraTabPageControl2.Size = New System.Drawing.Size(871, 452)
    '
    'btnRecur
    '
    Me.btnRecur.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnRecur.ImageSize = New System.Drawing.Size(24, 24)
    Me.btnRecur.Location = New System.Drawing.Point(411, 7)
    Me.btnRecur.Name = "btnRecur"
    Me.btnRecur.Size = New System.Drawing.Size(92, 32)
    Me.btnRecur.TabIndex = 13
    Me.btnRecur.Text = "Opakování"
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(801, 12)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(72, 25)
    Me.btnCancel.TabIndex = 2
    Me.btnCancel.Text = "Storno"
    '
    'UltraLabel14
    '
    Appearance15.BackColor = System.Drawing.Color.DeepSkyBlue
    Appearance15.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
    Me.UltraLabel14.Appearance = Appearance15
    Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
    Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
    Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
    Me.UltraLabel14.Name = "UltraLabel14"
    Me.UltraLabel14.Size = New System.Drawing.Size(885, 1)
    Me.UltraLabel14.TabIndex = 9
    Me.UltraLabel14.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
    Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'lblCreatedDate
    '
    Appearance17.BackColor = System.Drawing.Color.Transparent
    Appearance17.TextHAlignAsString = "Left"
    Appearance17.TextVAlignAsString = "Middle"
    Me.lblCreatedDate.Appearance = Appearance17
    Me.lblCreatedDate.AutoSize = True
    Me.lblCreatedDate.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblCreatedDate.Location = New System.Drawing.Point(10, 10)
    Me.lblCreatedDate.Name = "lblCreatedDate"
    Me.lblCreatedDate.Size = New System.Drawing.Size(15, 28)
    Me.lblCreatedDate.TabIndex = 75
    Me.lblCreatedDate.Text = "---"
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.Enabled = False
    Me.btnOK.Location = New System.Drawing.Point(723, 12)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(72, 25)
    Me.btnOK.TabIndex = 1
    Me.btnOK.Text = "OK"
    '
    'UltraLabel15
    '
    Appearance18.BackColor = System.Drawing.Color.Transparent
    Appearance18.ForeColor = System.Drawing.Color.DarkGray
    Appearance18.TextHAlignAsString = "Left"
    Appearance18.TextVAlignAsString = "Middle"
    Me.UltraLabel15.Appearance = Appearance18
    Me.UltraLabel15.AutoSize = True
    Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Left
    Me.UltraLabel15.Location = New System.Drawing.Point(25, 10)
    Me.UltraLabel15.Name = "UltraLabel15"
    Me.UltraLabel15.Size = New System.Drawing.Size(7, 28)
    Me.UltraLabel15.TabIndex = 76
    Me.UltraLabel15.Text = "|"
    '
    'lblChangedDate
    '
    Appearance19.BackColor = System.Drawing.Color.Transparent
    Appearance19.TextHAlignAsString = "Left"
    Appearance19.TextVAlignAsString = "Middle"
    Me.lblChangedDate.Appearance = Appearance19
    Me.lblChangedDate.AutoSize = True
    Me.lblChangedDate.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblChangedDate.Location = New System.Drawing.Point(32, 10)
    Me.lblChangedDate.Name = "lblChangedDate"
    Me.lblChangedDate.Size = New System.Drawing.Size(15, 28)
    Me.lblChangedDate.TabIndex = 71
    Me.lblChangedDate.Text = "---"
    '
    'Panel3
    '
    Me.Panel3.Controls.Add(Me.lblChangedDate)
    Me.Panel3.Controls.Add(Me.UltraLabel15)
    Me.Panel3.Controls.Add(Me.lblCreatedDate)
    Me.Panel3.Controls.Add(Me.btnRecur)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
    Me.Panel3.Location = New System.Drawing.Point(0, 1)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
    Me.Panel3.Size = New System.Drawing.Size(516, 48)
    Me.Panel3.TabIndex = 0
    '
    'UltraTabControl1
    '
    Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
    Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
    Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
    Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
    Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UltraTabControl1.Location = New System.Drawing.Point(5, 5)
    Me.UltraTabControl1.Name = "UltraTabControl1"
    Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
    Me.UltraTabControl1.Size = New System.Drawing.Size(875, 483)
    Me.UltraTabControl1.TabIndex = 0
    UltraTab1.TabPage = Me.UltraTabPageControl1
    UltraTab1.Text = "Obecné"
    UltraTab2.TabPage = Me.UltraTabPageControl3
    UltraTab2.Text = "Komentáře"
    UltraTab3.TabPage = Me.UltraTabPageControl2
    UltraTab3.Text = "Přílohy"
    Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
    Me.UltraTabControl1.TabSize = New System.Drawing.Size(0, 25)
    '
    'UltraTabSharedControlsPage1
    '
    Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
    Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(871, 452)
    '
    'Panel4
    '
    Me.Panel4.Controls.Add(Me.UltraTabControl1)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel4.Location = New System.Drawing.Point(0, 0)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
    Me.Panel4.Size = New System.Drawing.Size(885, 493)
    Me.Panel4.TabIndex = 163
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.Panel3)
    Me.Panel1.Controls.Add(Me.UltraLabel14)
    Me.Panel1.Controls.Add(Me.btnCancel)
    Me.Panel1.Controls.Add(Me.btnOK)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 493)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(885, 49)
    Me.Panel1.TabIndex = 160
    '
    'frmAddEvent
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(885, 542)
    Me.Controls.Add(Me.Panel4)
    Me.Controls.Add(Me.Panel1)
    Me.Name = "frmAddEvent"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Událost"
    Me.UltraTabPageControl1.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    CType(Me.dtFinishMinute, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtFinishHour, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtFinish, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtStartMinute, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtStartHour, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tbPriority, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboSkupina, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboZdroje, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPoznamky, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtStart, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraTabPageControl3.ResumeLayout(False)
    Me.UltraTabPageControl2.ResumeLayout(False)
    Me.Panel3.ResumeLayout(False)
    Me.Panel3.PerformLayout()
    CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraTabControl1.ResumeLayout(False)
    Me.Panel4.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lblPriorityFlag As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents dtStartMinute As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents dtStartHour As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents tbPriority As Infragistics.Win.UltraWinEditors.UltraTrackBar
  Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents cboSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents txtNazev As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents cboZdroje As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txtPoznamky As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents dtStart As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
  Friend WithEvents btnRecur As Infragistics.Win.Misc.UltraButton
  Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents lblCreatedDate As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
  Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents lblChangedDate As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
  Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents dtFinishMinute As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents dtFinishHour As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents dtFinish As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
  Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents btn2Hod As Infragistics.Win.Misc.UltraButton
  Friend WithEvents btn1Hod As Infragistics.Win.Misc.UltraButton
  Friend WithEvents btn30Min As Infragistics.Win.Misc.UltraButton
  Friend WithEvents btnGetCustomer As Ixleza.Controls.IStandardButton
  Friend WithEvents Notes1 As Core.Notes
End Class
