<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCarSearch
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("FilterInfo")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCarSearch))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtSearchCar = New Ixleza.Controls.ITextEditor()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.btnClear = New Ixleza.Controls.IStandardButton()
        Me.btnDropDown = New Ixleza.Controls.IStandardButton()
        Me.chkSearchEnabled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.txtSearchCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.chkSearchEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSearchCar
        '
        Me.txtSearchCar.AlwaysInEditMode = True
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 15.0!
        Me.txtSearchCar.Appearance = Appearance1
        Me.txtSearchCar.AutoSize = False
        Me.txtSearchCar.AutoTranslate = True
        Me.txtSearchCar.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.Image = My.Resources.Resources.Filter_Active_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        EditorButton1.Appearance = Appearance4
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        EditorButton1.Key = "FilterInfo"
        EditorButton1.Text = "FilterInfo"
        Me.txtSearchCar.ButtonsLeft.Add(EditorButton1)
        Me.txtSearchCar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearchCar.Location = New System.Drawing.Point(39, 2)
        Me.txtSearchCar.Name = "txtSearchCar"
        Me.txtSearchCar.NullText = "Hledané číslo | Hledaný název | hledané vozidlo"
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.SizeInPoints = 12.0!
        Appearance5.ForeColor = System.Drawing.Color.DarkGray
        Appearance5.Image = My.Resources.Resources.search
        Me.txtSearchCar.NullTextAppearance = Appearance5
        Me.txtSearchCar.Size = New System.Drawing.Size(515, 37)
        Me.txtSearchCar.TabIndex = 0
        Me.txtSearchCar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PG1
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Me.PG1.Appearance = Appearance2
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance40.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance40
        Me.PG1.Location = New System.Drawing.Point(0, 0)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(657, 2)
        Me.PG1.TabIndex = 4
        Me.PG1.Text = " "
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 70
        '
        'UltraPanel1
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel1.Appearance = Appearance3
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.txtSearchCar)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnClear)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnDropDown)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.PG1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(659, 41)
        Me.UltraPanel1.TabIndex = 5
        '
        'btnClear
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.ForeColor = System.Drawing.Color.SlateGray
        Appearance10.Image = My.Resources.Resources.ClearInputButton
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnClear.Appearance = Appearance10
        Me.btnClear.AutoSize = True
        Me.btnClear.AutoTranslate = True
        Me.btnClear.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Me.btnClear.HotTrackAppearance = Appearance9
        Me.btnClear.Location = New System.Drawing.Point(554, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Drawing.Size(10, 0)
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Me.btnClear.PressedAppearance = Appearance8
        Me.btnClear.ShowFocusRect = False
        Me.btnClear.ShowOutline = False
        Me.btnClear.Size = New System.Drawing.Size(38, 37)
        Me.btnClear.TabIndex = 6
        Me.btnClear.TabStop = False
        Me.btnClear.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDropDown
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.ForeColor = System.Drawing.Color.SlateGray
        Appearance7.Image = My.Resources.Resources.arrow_state_blue_expanded
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnDropDown.Appearance = Appearance7
        Me.btnDropDown.AutoSize = True
        Me.btnDropDown.AutoTranslate = False
        Me.btnDropDown.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnDropDown.Dock = System.Windows.Forms.DockStyle.Right
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Me.btnDropDown.HotTrackAppearance = Appearance6
        Me.btnDropDown.Location = New System.Drawing.Point(592, 2)
        Me.btnDropDown.Name = "btnDropDown"
        Me.btnDropDown.Padding = New System.Drawing.Size(10, 0)
        Appearance12.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Me.btnDropDown.PressedAppearance = Appearance12
        Me.btnDropDown.ShowFocusRect = False
        Me.btnDropDown.ShowOutline = False
        Me.btnDropDown.Size = New System.Drawing.Size(65, 37)
        Me.btnDropDown.TabIndex = 5
        Me.btnDropDown.TabStop = False
        Me.btnDropDown.Text = " (59)"
        Me.btnDropDown.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDropDown.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSearchEnabled
        '
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.BorderColor2 = System.Drawing.Color.Transparent
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.SizeInPoints = 7.0!
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Appearance13.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.chkSearchEnabled.Appearance = Appearance13
        Me.chkSearchEnabled.AutoSize = True
        Me.chkSearchEnabled.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkSearchEnabled.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSearchEnabled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chkSearchEnabled.Checked = True
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.chkSearchEnabled.CheckedAppearance = Appearance11
        Me.chkSearchEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSearchEnabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSearchEnabled.Location = New System.Drawing.Point(0, 17)
        Me.chkSearchEnabled.Name = "chkSearchEnabled"
        Me.chkSearchEnabled.Size = New System.Drawing.Size(34, 20)
        Me.chkSearchEnabled.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chkSearchEnabled.TabIndex = 10013
        Me.chkSearchEnabled.TabStop = False
        Me.chkSearchEnabled.UseAppStyling = False
        Me.chkSearchEnabled.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkSearchEnabled.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PreferredDropDownSize = New System.Drawing.Size(631, 288)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Image = My.Resources.Resources.car_16
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label1.Location = New System.Drawing.Point(0, 1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 10014
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.chkSearchEnabled)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 1, 4, 0)
        Me.Panel1.Size = New System.Drawing.Size(38, 37)
        Me.Panel1.TabIndex = 10015
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(38, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 37)
        Me.Panel2.TabIndex = 10016
        '
        'ctlCarSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraPanel1)
        Me.Name = "ctlCarSearch"
        Me.Size = New System.Drawing.Size(659, 41)
        CType(Me.txtSearchCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.chkSearchEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSearchCar As Ixleza.Controls.ITextEditor
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents btnDropDown As Ixleza.Controls.IStandardButton
    Friend WithEvents btnClear As Ixleza.Controls.IStandardButton
    Friend WithEvents chkSearchEnabled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
