<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddItem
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
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddItem))
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDurationDays = New Infragistics.Win.Misc.UltraLabel()
        Me.lblChangedDate = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCreatedDate = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCancelReason = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtRejectReason = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chkCanceled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.dtCanceled = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.chkRejected = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.dtRejected = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.btnRecurrence = New Ixleza.Controls.IFormButton()
        Me.lblRecurrenceInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.chkFinished = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.dtFinished = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.dtStarted = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.chkStarted = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtPoznamky = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlAttachedUsers1 = New Ixleza._7.Project.ctlTaskTeam()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CtlTaskProductItems1 = New Ixleza._7.Project.ctlTaskProductItems()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.cboSupervisor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkPlaceno = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cboCountry = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboGroup = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboTyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.nmPlanedHours = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkViewInEvents = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtNazev = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.dtBeginTask = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblPriorityFlag = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.tbPriority = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ITab1 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkSupervise = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.dtEndTask = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnOK = New Ixleza.Controls.IFormButton()
        Me.btnCancel = New Ixleza.Controls.IFormButton()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.FilesView1 = New Core.FilesView()
        Me.Notes1 = New Core.Notes()
        Me.UltraTabPageControl6.SuspendLayout
        Me.Panel2.SuspendLayout
        CType(Me.txtCancelReason,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtRejectReason,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkCanceled,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtCanceled,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkRejected,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtRejected,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkFinished,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtFinished,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtStarted,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkStarted,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabPageControl7.SuspendLayout
        Me.Panel7.SuspendLayout
        CType(Me.txtPoznamky,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabPageControl8.SuspendLayout
        Me.UltraTabPageControl9.SuspendLayout
        Me.Panel8.SuspendLayout
        Me.UltraTabPageControl10.SuspendLayout
        CType(Me.cboSupervisor,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkPlaceno,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cboCountry,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cboGroup,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cboTyp,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.nmPlanedHours,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkViewInEvents,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNazev,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtBeginTask,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.tbPriority,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel4.SuspendLayout
        CType(Me.ITab1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ITab1.SuspendLayout
        Me.Panel5.SuspendLayout
        CType(Me.chkSupervise,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtEndTask,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel3.SuspendLayout
        Me.SuspendLayout
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(716, 304)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblDurationDays)
        Me.Panel2.Controls.Add(Me.lblChangedDate)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.lblCreatedDate)
        Me.Panel2.Controls.Add(Me.txtCancelReason)
        Me.Panel2.Controls.Add(Me.txtRejectReason)
        Me.Panel2.Controls.Add(Me.chkCanceled)
        Me.Panel2.Controls.Add(Me.dtCanceled)
        Me.Panel2.Controls.Add(Me.chkRejected)
        Me.Panel2.Controls.Add(Me.dtRejected)
        Me.Panel2.Controls.Add(Me.btnRecurrence)
        Me.Panel2.Controls.Add(Me.lblRecurrenceInfo)
        Me.Panel2.Controls.Add(Me.chkFinished)
        Me.Panel2.Controls.Add(Me.dtFinished)
        Me.Panel2.Controls.Add(Me.dtStarted)
        Me.Panel2.Controls.Add(Me.chkStarted)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(716, 304)
        Me.Panel2.TabIndex = 155
        '
        'lblDurationDays
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDurationDays.Appearance = Appearance1
        Me.lblDurationDays.Location = New System.Drawing.Point(178, 180)
        Me.lblDurationDays.Name = "lblDurationDays"
        Me.lblDurationDays.Size = New System.Drawing.Size(90, 21)
        Me.lblDurationDays.TabIndex = 20
        Me.lblDurationDays.Text = "---"
        '
        'lblChangedDate
        '
        Me.lblChangedDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblChangedDate.Appearance = Appearance2
        Me.lblChangedDate.Location = New System.Drawing.Point(178, 153)
        Me.lblChangedDate.Name = "lblChangedDate"
        Me.lblChangedDate.Size = New System.Drawing.Size(523, 21)
        Me.lblChangedDate.TabIndex = 71
        Me.lblChangedDate.Text = "---"
        '
        'UltraLabel3
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.Location = New System.Drawing.Point(49, 180)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(123, 21)
        Me.UltraLabel3.TabIndex = 19
        Me.UltraLabel3.Text = "Reálné trvání (dny)"
        '
        'lblCreatedDate
        '
        Me.lblCreatedDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblCreatedDate.Appearance = Appearance4
        Me.lblCreatedDate.Location = New System.Drawing.Point(178, 126)
        Me.lblCreatedDate.Name = "lblCreatedDate"
        Me.lblCreatedDate.Size = New System.Drawing.Size(523, 21)
        Me.lblCreatedDate.TabIndex = 75
        Me.lblCreatedDate.Text = "---"
        '
        'txtCancelReason
        '
        Me.txtCancelReason.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtCancelReason.Location = New System.Drawing.Point(274, 83)
        Me.txtCancelReason.MaxLength = 250
        Me.txtCancelReason.Name = "txtCancelReason"
        Me.txtCancelReason.NullText = "Důvod zrušení..."
        Appearance5.ForeColor = System.Drawing.Color.DarkGray
        Me.txtCancelReason.NullTextAppearance = Appearance5
        Me.txtCancelReason.Size = New System.Drawing.Size(427, 21)
        Me.txtCancelReason.TabIndex = 172
        '
        'txtRejectReason
        '
        Me.txtRejectReason.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtRejectReason.Location = New System.Drawing.Point(274, 60)
        Me.txtRejectReason.MaxLength = 250
        Me.txtRejectReason.Name = "txtRejectReason"
        Me.txtRejectReason.NullText = "Důvod zamítnutí..."
        Appearance6.ForeColor = System.Drawing.Color.DarkGray
        Me.txtRejectReason.NullTextAppearance = Appearance6
        Me.txtRejectReason.Size = New System.Drawing.Size(427, 21)
        Me.txtRejectReason.TabIndex = 171
        '
        'chkCanceled
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkCanceled.Appearance = Appearance7
        Me.chkCanceled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCanceled.Location = New System.Drawing.Point(32, 83)
        Me.chkCanceled.Name = "chkCanceled"
        Me.chkCanceled.Size = New System.Drawing.Size(140, 21)
        Me.chkCanceled.TabIndex = 169
        Me.chkCanceled.Text = "Zrušeno"
        '
        'dtCanceled
        '
        Me.dtCanceled.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtCanceled.Enabled = false
        Me.dtCanceled.Location = New System.Drawing.Point(178, 84)
        Me.dtCanceled.Name = "dtCanceled"
        Me.dtCanceled.Size = New System.Drawing.Size(90, 21)
        Me.dtCanceled.TabIndex = 170
        Me.dtCanceled.Value = Nothing
        '
        'chkRejected
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.chkRejected.Appearance = Appearance8
        Me.chkRejected.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRejected.Location = New System.Drawing.Point(32, 59)
        Me.chkRejected.Name = "chkRejected"
        Me.chkRejected.Size = New System.Drawing.Size(140, 21)
        Me.chkRejected.TabIndex = 167
        Me.chkRejected.Text = "Zamítnuto"
        '
        'dtRejected
        '
        Me.dtRejected.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtRejected.Enabled = false
        Me.dtRejected.Location = New System.Drawing.Point(178, 60)
        Me.dtRejected.Name = "dtRejected"
        Me.dtRejected.Size = New System.Drawing.Size(90, 21)
        Me.dtRejected.TabIndex = 168
        Me.dtRejected.Value = Nothing
        '
        'btnRecurrence
        '
        Me.btnRecurrence.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnRecurrence.AutoTranslate = true
        Me.btnRecurrence.BackColor = System.Drawing.Color.Transparent
        Me.btnRecurrence.ColorModel = Ixleza.Controls.IFormButton.ColorModels.VS2010
        Me.btnRecurrence.Image = Nothing
        Me.btnRecurrence.Location = New System.Drawing.Point(562, 13)
        Me.btnRecurrence.Name = "btnRecurrence"
        Me.btnRecurrence.Size = New System.Drawing.Size(139, 28)
        Me.btnRecurrence.TabIndex = 165
        Me.btnRecurrence.Text = "Opakování"
        '
        'lblRecurrenceInfo
        '
        Appearance9.Image = My.Resources.Resources.warn_spec_16
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblRecurrenceInfo.Appearance = Appearance9
        Me.lblRecurrenceInfo.Location = New System.Drawing.Point(274, 13)
        Me.lblRecurrenceInfo.Name = "lblRecurrenceInfo"
        Me.lblRecurrenceInfo.Size = New System.Drawing.Size(228, 21)
        Me.lblRecurrenceInfo.TabIndex = 14
        Me.lblRecurrenceInfo.Text = "UltraLabel12"
        '
        'chkFinished
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.chkFinished.Appearance = Appearance10
        Me.chkFinished.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFinished.Location = New System.Drawing.Point(32, 35)
        Me.chkFinished.Name = "chkFinished"
        Me.chkFinished.Size = New System.Drawing.Size(140, 21)
        Me.chkFinished.TabIndex = 12
        Me.chkFinished.Text = "Dokončeno"
        '
        'dtFinished
        '
        Me.dtFinished.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtFinished.Enabled = false
        Me.dtFinished.Location = New System.Drawing.Point(178, 36)
        Me.dtFinished.Name = "dtFinished"
        Me.dtFinished.Size = New System.Drawing.Size(90, 21)
        Me.dtFinished.TabIndex = 13
        Me.dtFinished.Value = Nothing
        '
        'dtStarted
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Me.dtStarted.Appearance = Appearance11
        Me.dtStarted.BackColor = System.Drawing.Color.White
        Me.dtStarted.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtStarted.Enabled = false
        Me.dtStarted.Location = New System.Drawing.Point(178, 13)
        Me.dtStarted.Name = "dtStarted"
        Me.dtStarted.Size = New System.Drawing.Size(90, 21)
        Me.dtStarted.TabIndex = 11
        Me.dtStarted.Value = Nothing
        '
        'chkStarted
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.chkStarted.Appearance = Appearance12
        Me.chkStarted.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStarted.Location = New System.Drawing.Point(32, 14)
        Me.chkStarted.Name = "chkStarted"
        Me.chkStarted.Size = New System.Drawing.Size(140, 20)
        Me.chkStarted.TabIndex = 10
        Me.chkStarted.Text = "Zahájeno"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(716, 304)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.txtPoznamky)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(716, 304)
        Me.Panel7.TabIndex = 8
        '
        'txtPoznamky
        '
        Me.txtPoznamky.AlwaysInEditMode = true
        Appearance13.FontData.SizeInPoints = 12!
        Me.txtPoznamky.Appearance = Appearance13
        Me.txtPoznamky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPoznamky.Location = New System.Drawing.Point(5, 5)
        Me.txtPoznamky.Multiline = true
        Me.txtPoznamky.Name = "txtPoznamky"
        Me.txtPoznamky.NullText = "Popis úkolu..."
        Appearance14.ForeColor = System.Drawing.Color.DarkGray
        Me.txtPoznamky.NullTextAppearance = Appearance14
        Me.txtPoznamky.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.txtPoznamky.Size = New System.Drawing.Size(706, 294)
        Me.txtPoznamky.TabIndex = 7
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlAttachedUsers1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(716, 304)
        '
        'CtlAttachedUsers1
        '
        Me.CtlAttachedUsers1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlAttachedUsers1.Location = New System.Drawing.Point(0, 0)
        Me.CtlAttachedUsers1.Name = "CtlAttachedUsers1"
        Me.CtlAttachedUsers1.Size = New System.Drawing.Size(716, 304)
        Me.CtlAttachedUsers1.TabIndex = 0
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(716, 304)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.CtlTaskProductItems1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(716, 304)
        Me.Panel8.TabIndex = 11
        '
        'CtlTaskProductItems1
        '
        Me.CtlTaskProductItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskProductItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskProductItems1.Name = "CtlTaskProductItems1"
        Me.CtlTaskProductItems1.Size = New System.Drawing.Size(716, 304)
        Me.CtlTaskProductItems1.TabIndex = 166
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(716, 304)
        '
        'UltraLabel6
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance15
        Me.UltraLabel6.Location = New System.Drawing.Point(47, 8)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(128, 21)
        Me.UltraLabel6.TabIndex = 175
        Me.UltraLabel6.Text = "Kategorie úkolu"
        '
        'UltraLabel5
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance16
        Me.UltraLabel5.Location = New System.Drawing.Point(45, 59)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(128, 21)
        Me.UltraLabel5.TabIndex = 174
        Me.UltraLabel5.Text = "Supervisor"
        '
        'cboSupervisor
        '
        Me.cboSupervisor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboSupervisor.AutoCompleteMode = CType(3, Infragistics.Win.AutoCompleteMode)
        Me.cboSupervisor.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboSupervisor.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboSupervisor.Location = New System.Drawing.Point(179, 60)
        Me.cboSupervisor.Name = "cboSupervisor"
        Me.cboSupervisor.Size = New System.Drawing.Size(372, 21)
        Me.cboSupervisor.TabIndex = 173
        '
        'chkPlaceno
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.chkPlaceno.Appearance = Appearance17
        Me.chkPlaceno.Location = New System.Drawing.Point(320, 153)
        Me.chkPlaceno.Name = "chkPlaceno"
        Me.chkPlaceno.Size = New System.Drawing.Size(280, 21)
        Me.chkPlaceno.TabIndex = 21
        Me.chkPlaceno.Text = "Placený požadavek"
        '
        'cboCountry
        '
        Me.cboCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboCountry.AutoCompleteMode = CType(3, Infragistics.Win.AutoCompleteMode)
        Me.cboCountry.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboCountry.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboCountry.Location = New System.Drawing.Point(609, 8)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(89, 21)
        Me.cboCountry.TabIndex = 164
        '
        'cboGroup
        '
        Me.cboGroup.AutoCompleteMode = CType(3, Infragistics.Win.AutoCompleteMode)
        Me.cboGroup.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboGroup.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboGroup.Location = New System.Drawing.Point(179, 8)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(194, 21)
        Me.cboGroup.TabIndex = 163
        '
        'cboTyp
        '
        Me.cboTyp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboTyp.AutoCompleteMode = CType(3, Infragistics.Win.AutoCompleteMode)
        Me.cboTyp.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboTyp.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboTyp.Location = New System.Drawing.Point(379, 8)
        Me.cboTyp.Name = "cboTyp"
        Me.cboTyp.Size = New System.Drawing.Size(224, 21)
        Me.cboTyp.TabIndex = 0
        '
        'UltraLabel10
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance18
        Me.UltraLabel10.Location = New System.Drawing.Point(6, 153)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(167, 21)
        Me.UltraLabel10.TabIndex = 0
        Me.UltraLabel10.Text = "Plánovaný pracovní čas"
        '
        'nmPlanedHours
        '
        Me.nmPlanedHours.FormatString = "#0.00"
        Me.nmPlanedHours.Location = New System.Drawing.Point(179, 153)
        Me.nmPlanedHours.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmPlanedHours.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmPlanedHours.MaskInput = "nnn.nn"
        Me.nmPlanedHours.MaxValue = 1000
        Me.nmPlanedHours.MinValue = 0
        Me.nmPlanedHours.Name = "nmPlanedHours"
        Me.nmPlanedHours.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmPlanedHours.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPlanedHours.ReadOnly = true
        Me.nmPlanedHours.Size = New System.Drawing.Size(90, 21)
        Me.nmPlanedHours.TabIndex = 1
        '
        'chkViewInEvents
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.chkViewInEvents.Appearance = Appearance19
        Me.chkViewInEvents.Location = New System.Drawing.Point(461, 113)
        Me.chkViewInEvents.Name = "chkViewInEvents"
        Me.chkViewInEvents.Size = New System.Drawing.Size(226, 32)
        Me.chkViewInEvents.TabIndex = 2
        Me.chkViewInEvents.Text = "Zobrazit v kalendáři"
        '
        'UltraLabel2
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance20
        Me.UltraLabel2.Location = New System.Drawing.Point(275, 153)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(39, 21)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "(hod)"
        '
        'UltraLabel7
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance21
        Me.UltraLabel7.Location = New System.Drawing.Point(179, 91)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(135, 18)
        Me.UltraLabel7.TabIndex = 93
        Me.UltraLabel7.Text = "Zahájit kdy"
        '
        'UltraLabel1
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance22
        Me.UltraLabel1.Location = New System.Drawing.Point(45, 34)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(128, 21)
        Me.UltraLabel1.TabIndex = 73
        Me.UltraLabel1.Text = "Předmět"
        '
        'txtNazev
        '
        Me.txtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtNazev.Location = New System.Drawing.Point(179, 34)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.NullText = "Předmět úkolu..."
        Appearance23.ForeColor = System.Drawing.Color.DarkGray
        Me.txtNazev.NullTextAppearance = Appearance23
        Me.txtNazev.Size = New System.Drawing.Size(519, 21)
        Me.txtNazev.TabIndex = 4
        '
        'dtBeginTask
        '
        Appearance24.FontData.SizeInPoints = 14!
        Me.dtBeginTask.Appearance = Appearance24
        Me.dtBeginTask.AutoSize = false
        Me.dtBeginTask.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtBeginTask.Location = New System.Drawing.Point(179, 113)
        Me.dtBeginTask.Name = "dtBeginTask"
        Me.dtBeginTask.Size = New System.Drawing.Size(135, 32)
        Me.dtBeginTask.TabIndex = 1
        Me.dtBeginTask.Value = Nothing
        '
        'lblPriorityFlag
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.White
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblPriorityFlag.Appearance = Appearance25
        Me.lblPriorityFlag.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.lblPriorityFlag.Location = New System.Drawing.Point(461, 180)
        Me.lblPriorityFlag.Name = "lblPriorityFlag"
        Me.lblPriorityFlag.Size = New System.Drawing.Size(31, 24)
        Me.lblPriorityFlag.TabIndex = 157
        Me.lblPriorityFlag.Text = "0"
        '
        'UltraLabel13
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance26
        Me.UltraLabel13.Location = New System.Drawing.Point(107, 180)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(66, 24)
        Me.UltraLabel13.TabIndex = 156
        Me.UltraLabel13.Text = "Priorita"
        '
        'tbPriority
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.BackColor2 = System.Drawing.Color.Transparent
        Me.tbPriority.Appearance = Appearance27
        Me.tbPriority.AutoSize = false
        Me.tbPriority.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.BackColorInternal = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.ButtonLocation = CType(3, Infragistics.Win.UltraWinEditors.TrackBarButtonLocation)
        Me.tbPriority.ButtonSettings.ButtonSpacing = 0
        Me.tbPriority.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbPriority.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPriority.LargeChange = 1
        Me.tbPriority.Location = New System.Drawing.Point(179, 180)
        Me.tbPriority.MaxValue = 4
        Me.tbPriority.MidpointSettings.Extent = 10
        Me.tbPriority.MidpointSettings.Location = CType(1, Infragistics.Win.UltraWinEditors.TickmarkLocation)
        Me.tbPriority.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPriority.Name = "tbPriority"
        Me.tbPriority.Size = New System.Drawing.Size(276, 24)
        Me.tbPriority.TabIndex = 155
        Me.tbPriority.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ITab1)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 35)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(716, 563)
        Me.Panel4.TabIndex = 159
        '
        'ITab1
        '
        Appearance28.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance28.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance28.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance29.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance29.FontData.Name = "Calibri"
        Appearance29.FontData.SizeInPoints = 9!
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance29
        Me.ITab1.AutoTranslate = true
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl6)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl7)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl8)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl9)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl10)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance30.BorderColor = System.Drawing.Color.Transparent
        Appearance30.BorderColor2 = System.Drawing.Color.Transparent
        Appearance30.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance30
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(0, 224)
        Me.ITab1.Name = "ITab1"
        Appearance31.BackColor = System.Drawing.Color.Gainsboro
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Appearance31.BorderColor2 = System.Drawing.Color.Transparent
        Appearance31.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance31.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance31
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.ITab1.Size = New System.Drawing.Size(716, 339)
        Me.ITab1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.ITab1.TabButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Appearance32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance32
        Me.ITab1.TabIndex = 2
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        UltraTab7.Key = "State"
        UltraTab7.TabPage = Me.UltraTabPageControl6
        UltraTab7.Text = "Stav zpracování"
        UltraTab8.Key = "Description"
        UltraTab8.TabPage = Me.UltraTabPageControl7
        UltraTab8.Text = "Popis (podrobný)"
        UltraTab9.Key = "Users"
        UltraTab9.TabPage = Me.UltraTabPageControl8
        UltraTab9.Text = "Přiděleno"
        UltraTab10.Key = "Payment"
        UltraTab10.TabPage = Me.UltraTabPageControl9
        UltraTab10.Text = "Platba"
        UltraTab11.Key = "Documents"
        UltraTab11.TabPage = Me.UltraTabPageControl10
        UltraTab11.Text = "Přílohy"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11})
        Me.ITab1.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        Me.ITab1.UseAppStyling = false
        Me.ITab1.UseOsThemes = false
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(716, 304)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.chkSupervise)
        Me.Panel5.Controls.Add(Me.dtEndTask)
        Me.Panel5.Controls.Add(Me.tbPriority)
        Me.Panel5.Controls.Add(Me.UltraLabel9)
        Me.Panel5.Controls.Add(Me.UltraLabel13)
        Me.Panel5.Controls.Add(Me.UltraLabel5)
        Me.Panel5.Controls.Add(Me.UltraLabel6)
        Me.Panel5.Controls.Add(Me.lblPriorityFlag)
        Me.Panel5.Controls.Add(Me.cboSupervisor)
        Me.Panel5.Controls.Add(Me.cboGroup)
        Me.Panel5.Controls.Add(Me.txtNazev)
        Me.Panel5.Controls.Add(Me.UltraLabel10)
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Controls.Add(Me.nmPlanedHours)
        Me.Panel5.Controls.Add(Me.UltraLabel2)
        Me.Panel5.Controls.Add(Me.cboTyp)
        Me.Panel5.Controls.Add(Me.cboCountry)
        Me.Panel5.Controls.Add(Me.chkPlaceno)
        Me.Panel5.Controls.Add(Me.dtBeginTask)
        Me.Panel5.Controls.Add(Me.UltraLabel7)
        Me.Panel5.Controls.Add(Me.chkViewInEvents)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(716, 224)
        Me.Panel5.TabIndex = 1
        '
        'chkSupervise
        '
        Me.chkSupervise.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance33.TextHAlignAsString = "Left"
        Appearance33.TextVAlignAsString = "Middle"
        Me.chkSupervise.Appearance = Appearance33
        Me.chkSupervise.Location = New System.Drawing.Point(557, 60)
        Me.chkSupervise.Name = "chkSupervise"
        Me.chkSupervise.Size = New System.Drawing.Size(141, 21)
        Me.chkSupervise.TabIndex = 178
        Me.chkSupervise.Text = "Ponechat si dohled"
        '
        'dtEndTask
        '
        Appearance34.FontData.SizeInPoints = 14!
        Me.dtEndTask.Appearance = Appearance34
        Me.dtEndTask.AutoSize = false
        Me.dtEndTask.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtEndTask.Location = New System.Drawing.Point(320, 113)
        Me.dtEndTask.Name = "dtEndTask"
        Me.dtEndTask.Size = New System.Drawing.Size(135, 32)
        Me.dtEndTask.TabIndex = 176
        Me.dtEndTask.Value = Nothing
        '
        'UltraLabel9
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance35
        Me.UltraLabel9.Location = New System.Drawing.Point(320, 91)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(135, 18)
        Me.UltraLabel9.TabIndex = 177
        Me.UltraLabel9.Text = "Termín dokončení"
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.IFormSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.IFormSplitter1.Location = New System.Drawing.Point(716, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 8
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 563)
        Me.IFormSplitter1.TabIndex = 162
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.btnOK)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 598)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1046, 49)
        Me.Panel3.TabIndex = 163
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = true
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.ColorModel = Ixleza.Controls.IFormButton.ColorModels.VS2010
        Me.btnOK.Enabled = false
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(852, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = true
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.ColorModel = Ixleza.Controls.IFormButton.ColorModels.VS2010
        Me.btnCancel.Image = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(946, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 28)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Storno"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = true
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"),System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 6, 29, 22, 44, 22, 458)
        Me.IFormMainBar1.DateTo = New Date(2016, 6, 29, 22, 44, 22, 458)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.DateRange
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = true
        Me.IFormMainBar1.FilterDateTo = true
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1046, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.StartMonth
        Me.IFormMainBar1.TabIndex = 161
        Me.IFormMainBar1.Text = "Úkol"
        Me.IFormMainBar1.ViewDateSelector = false
        Me.IFormMainBar1.ViewDateSelectorTo = false
        Me.IFormMainBar1.ViewGridLayoutButton = false
        Me.IFormMainBar1.ViewSearchField = false
        Me.IFormMainBar1.ViewShowButton = false
        Me.IFormMainBar1.ViewToolBox = false
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = CType(-1,Core.IO.Files.Enums.AttachDocType)
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(716, 304)
        Me.FilesView1.TabIndex = 1
        '
        'Notes1
        '
        Me.Notes1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Notes1.Location = New System.Drawing.Point(722, 35)
        Me.Notes1.Name = "Notes1"
        Me.Notes1.Size = New System.Drawing.Size(324, 563)
        Me.Notes1.TabIndex = 160
        Me.Notes1.Typ = CType(-1,Core.IO.Files.Enums.AttachDocType)
        '
        'AddItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1046, 647)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.Notes1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(960, 625)
        Me.Name = "AddItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Neprojektová položka"
        Me.UltraTabPageControl6.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        CType(Me.txtCancelReason,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtRejectReason,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkCanceled,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtCanceled,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkRejected,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtRejected,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkFinished,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtFinished,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtStarted,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkStarted,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl7.ResumeLayout(false)
        Me.Panel7.ResumeLayout(false)
        Me.Panel7.PerformLayout
        CType(Me.txtPoznamky,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl8.ResumeLayout(false)
        Me.UltraTabPageControl9.ResumeLayout(false)
        Me.Panel8.ResumeLayout(false)
        Me.UltraTabPageControl10.ResumeLayout(false)
        CType(Me.cboSupervisor,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkPlaceno,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cboCountry,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cboGroup,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cboTyp,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.nmPlanedHours,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkViewInEvents,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtNazev,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtBeginTask,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.tbPriority,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel4.ResumeLayout(false)
        CType(Me.ITab1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ITab1.ResumeLayout(false)
        Me.Panel5.ResumeLayout(false)
        Me.Panel5.PerformLayout
        CType(Me.chkSupervise,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtEndTask,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel3.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lblDurationDays As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkStarted As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents dtStarted As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents dtFinished As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents chkFinished As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtNazev As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dtBeginTask As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPoznamky As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nmPlanedHours As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblRecurrenceInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbPriority As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPriorityFlag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblChangedDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCreatedDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkViewInEvents As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkPlaceno As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cboTyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FilesView1 As Core.FilesView
    Friend WithEvents Notes1 As Core.Notes
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents cboGroup As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboCountry As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnRecurrence As Ixleza.Controls.IFormButton
    Friend WithEvents txtCancelReason As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtRejectReason As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chkCanceled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents dtCanceled As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents chkRejected As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents dtRejected As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboSupervisor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents dtEndTask As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CtlAttachedUsers1 As Ixleza._7.Project.ctlTaskTeam
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As Ixleza.Controls.IFormButton
    Friend WithEvents btnCancel As Ixleza.Controls.IFormButton
    Friend WithEvents CtlTaskProductItems1 As Ixleza._7.Project.ctlTaskProductItems
    Friend WithEvents chkSupervise As Infragistics.Win.UltraWinEditors.UltraCheckEditor

End Class
