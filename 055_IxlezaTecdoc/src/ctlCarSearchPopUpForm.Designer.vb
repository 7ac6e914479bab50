<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCarSearchPopUpForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCarSearchPopUpForm))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Core.IxleZaGrid()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.btnUpdate = New Ixleza.Controls.IStandardButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkBenzin = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkDiesel = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.IButton1 = New Ixleza.Controls.IStandardButton()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.chkBenzin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDiesel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.DisplayLayout.Override.CellPadding = 1
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 22)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Dots
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(588, 262)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 2
        Me.Grd.Text = "IxleZaGrid1"
        Me.Grd.ViewAddButton = False
        '
        'UltraPanel1
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel1.Appearance = Appearance1
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Grd)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPanel2)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(590, 286)
        Me.UltraPanel1.TabIndex = 3
        Me.UltraPanel1.UseAppStyling = False
        Me.UltraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(588, 1)
        Me.Panel1.TabIndex = 4
        '
        'UltraPanel2
        '
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.LightGray
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraPanel2.Appearance = Appearance2
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.ILabel1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.btnUpdate)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel3)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.chkBenzin)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel4)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.chkDiesel)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.IButton1)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(588, 21)
        Me.UltraPanel2.TabIndex = 3
        '
        'ILabel1
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 9.0!
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(373, 21)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "Výběr vozidla"
        '
        'btnUpdate
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.Image = My.Resources.Resources.Rotate
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnUpdate.Appearance = Appearance4
        Me.btnUpdate.AutoSize = True
        Me.btnUpdate.AutoTranslate = True
        Me.btnUpdate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpdate.Location = New System.Drawing.Point(373, 0)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Padding = New System.Drawing.Size(5, 0)
        Me.btnUpdate.ShowFocusRect = False
        Me.btnUpdate.ShowOutline = False
        Me.btnUpdate.Size = New System.Drawing.Size(28, 21)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.TabStop = False
        Me.btnUpdate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(401, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 21)
        Me.Panel3.TabIndex = 7
        Me.Panel3.Visible = False
        '
        'chkBenzin
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.SizeInPoints = 7.0!
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.chkBenzin.Appearance = Appearance5
        Me.chkBenzin.AutoSize = True
        Me.chkBenzin.BackColor = System.Drawing.Color.Transparent
        Me.chkBenzin.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkBenzin.ButtonStyle = CType(24, Infragistics.Win.UIElementButtonStyle)
        Me.chkBenzin.Checked = True
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.chkBenzin.CheckedAppearance = Appearance6
        Me.chkBenzin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBenzin.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkBenzin.Location = New System.Drawing.Point(402, 0)
        Me.chkBenzin.Name = "chkBenzin"
        Me.chkBenzin.Size = New System.Drawing.Size(80, 21)
        Me.chkBenzin.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkBenzin.TabIndex = 10013
        Me.chkBenzin.TabStop = False
        Me.chkBenzin.Text = "PETROL"
        Me.chkBenzin.UseAppStyling = False
        Me.chkBenzin.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkBenzin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.chkBenzin.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(482, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 21)
        Me.Panel4.TabIndex = 8
        '
        'chkDiesel
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 7.0!
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkDiesel.Appearance = Appearance7
        Me.chkDiesel.AutoSize = True
        Me.chkDiesel.BackColor = System.Drawing.Color.Transparent
        Me.chkDiesel.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDiesel.ButtonStyle = CType(24, Infragistics.Win.UIElementButtonStyle)
        Me.chkDiesel.Checked = True
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.chkDiesel.CheckedAppearance = Appearance8
        Me.chkDiesel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDiesel.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkDiesel.Location = New System.Drawing.Point(483, 0)
        Me.chkDiesel.Name = "chkDiesel"
        Me.chkDiesel.Size = New System.Drawing.Size(76, 21)
        Me.chkDiesel.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkDiesel.TabIndex = 10012
        Me.chkDiesel.TabStop = False
        Me.chkDiesel.Text = "DIESEL"
        Me.chkDiesel.UseAppStyling = False
        Me.chkDiesel.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkDiesel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.chkDiesel.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(559, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 21)
        Me.Panel2.TabIndex = 6
        Me.Panel2.Visible = False
        '
        'IButton1
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.Image = My.Resources.Resources.clear_search
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.IButton1.Appearance = Appearance9
        Me.IButton1.AutoSize = True
        Me.IButton1.AutoTranslate = True
        Me.IButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.IButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.IButton1.Location = New System.Drawing.Point(560, 0)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Padding = New System.Drawing.Size(5, 0)
        Me.IButton1.ShowFocusRect = False
        Me.IButton1.ShowOutline = False
        Me.IButton1.Size = New System.Drawing.Size(28, 21)
        Me.IButton1.TabIndex = 1
        Me.IButton1.TabStop = False
        Me.IButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctlCarSearchPopUpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 286)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ctlCarSearchPopUpForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ctlCarSearchPopUpForm"
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.PerformLayout()
        Me.UltraPanel2.ResumeLayout(False)
        CType(Me.chkBenzin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDiesel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkBenzin As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkDiesel As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
