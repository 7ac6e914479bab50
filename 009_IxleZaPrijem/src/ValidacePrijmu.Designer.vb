<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValidacePrijmu
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ValidacePrijmu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkUpdateNC As Ixleza.Controls.IStandardCheckBox
    Public WithEvents cboUdatePrice As Infragistics.Win.UltraWinEditors.UltraComboEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstInfo As System.Windows.Forms.ListView
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TopRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.LstInfo = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.ValidacePrijmu_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboUdatePrice = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkUpdateNC = New Ixleza.Controls.IStandardCheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.ValidacePrijmu_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboUdatePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUpdateNC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstInfo
        '
        Me.LstInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstInfo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstInfo.HoverSelection = True
        Me.LstInfo.Location = New System.Drawing.Point(0, 0)
        Me.LstInfo.Name = "LstInfo"
        Me.LstInfo.Size = New System.Drawing.Size(630, 253)
        Me.LstInfo.TabIndex = 423
        Me.LstInfo.UseCompatibleStateImageBehavior = False
        Me.LstInfo.View = System.Windows.Forms.View.SmallIcon
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 561
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(547, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 429
        Me.BtnCancel.Tag = "<LS:553#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(469, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 428
        Me.BtnOK.Tag = "<LS:552#>"
        Me.BtnOK.Text = "Pokračovat"
        '
        'ValidacePrijmu_Fill_Panel
        '
        Me.ValidacePrijmu_Fill_Panel.Controls.Add(Me.LstInfo)
        Me.ValidacePrijmu_Fill_Panel.Controls.Add(Me.Panel1)
        Me.ValidacePrijmu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ValidacePrijmu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ValidacePrijmu_Fill_Panel.Location = New System.Drawing.Point(0, 48)
        Me.ValidacePrijmu_Fill_Panel.Name = "ValidacePrijmu_Fill_Panel"
        Me.ValidacePrijmu_Fill_Panel.Size = New System.Drawing.Size(630, 317)
        Me.ValidacePrijmu_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboUdatePrice)
        Me.Panel1.Controls.Add(Me.chkUpdateNC)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 253)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 64)
        Me.Panel1.TabIndex = 424
        '
        'cboUdatePrice
        '
        Me.cboUdatePrice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUdatePrice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ComboBox
        Me.cboUdatePrice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cboUdatePrice.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboUdatePrice.Location = New System.Drawing.Point(334, 21)
        Me.cboUdatePrice.Name = "cboUdatePrice"
        Me.cboUdatePrice.Size = New System.Drawing.Size(252, 19)
        Me.cboUdatePrice.TabIndex = 103
        Me.cboUdatePrice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkUpdateNC
        '
        TopRowAppearance.TextHAlignAsString = "Right"
        TopRowAppearance.TextVAlignAsString = "Middle"
        Me.chkUpdateNC.Appearance = TopRowAppearance
        Me.chkUpdateNC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUpdateNC.Checked = True
        Me.chkUpdateNC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateNC.Location = New System.Drawing.Point(12, 21)
        Me.chkUpdateNC.Name = "chkUpdateNC"
        Me.chkUpdateNC.Size = New System.Drawing.Size(316, 19)
        Me.chkUpdateNC.TabIndex = 0
        Me.chkUpdateNC.Text = "Aktualizovat pevné nákupní ceny/referenční ceny"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.BtnCancel)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 365)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(630, 44)
        Me.Panel3.TabIndex = 428
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(630, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Příjem na sklad"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 1, 24, 9, 17, 13, 319)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2013, 1, 24, 9, 17, 13, 319)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.JedeObsahujeObsah
        Me.IxlezaCaption1.Description = "Provedení příjmu na sklad/vytvoření skladové příjemky"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Document_Folder_Security_Check
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(630, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.CZ_AktualniMesic
        Me.IxlezaCaption1.TabIndex = 430
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Pet_Tisic
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'ValidacePrijmu
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(630, 409)
        Me.Controls.Add(Me.ValidacePrijmu_Fill_Panel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.MinimumSize = New System.Drawing.Size(645, 445)
        Me.Name = "ValidacePrijmu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:551#>"
        Me.Text = "Ověření dokladu před příjmem na sklad"
        Me.ValidacePrijmu_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboUdatePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUpdateNC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
