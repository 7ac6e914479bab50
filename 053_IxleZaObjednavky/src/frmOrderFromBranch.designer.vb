<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderFromBranch
    Inherits Ixleza.Controls.NForm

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
        Me.components = New System.ComponentModel.Container()
        Dim PagingInfo5 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderFromBranch))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ICaptionEditForm2 = New Ixleza.Controls.IFormMainBar()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Grd = New Core.IxleZaGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.pnProgress = New System.Windows.Forms.Panel()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblProgress = New Ixleza.Controls.ILabel()
        Me.btnObjednat = New Ixleza.Controls.NButton(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkZpracovat = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnProgress.SuspendLayout()
        CType(Me.chkZpracovat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ICaptionEditForm2
        '
        Me.ICaptionEditForm2.AutoTranslate = True
        Me.ICaptionEditForm2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm2.Text = "Objednat z poboček pro"
        Me.ICaptionEditForm2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm2.Description = ""
        Me.ICaptionEditForm2.Image = My.Resources.Resources.edi_get_24
        Me.ICaptionEditForm2.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm2.Name = "ICaptionEditForm2"
        Me.ICaptionEditForm2.Size = New System.Drawing.Size(1092, 42)
        Me.ICaptionEditForm2.TabIndex = 0
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraNumericEditor1.FormatString = "#0"
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(398, 553)
        Me.UltraNumericEditor1.MaskInput = "nnnnn.nn"
        Me.UltraNumericEditor1.MinValue = 0
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(100, 19)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.UltraNumericEditor1.SpinIncrement = 1
        Me.UltraNumericEditor1.TabIndex = 2
        Me.UltraNumericEditor1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Grd)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1092, 498)
        Me.Panel1.TabIndex = 10005
        '
        'Grd
        '
        PagingInfo5.ColumnForCount = "ID"
        PagingInfo5.ColumnSortOver = "Kod_Zbozi"
        PagingInfo5.CurrentPageIndex = 1
        PagingInfo5.PageSize = 10000
        PagingInfo5.Rows = 0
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
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd.Pager = PagingInfo5
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.EndOfScrolling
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
        Me.Grd.Size = New System.Drawing.Size(1092, 439)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 1
        Me.Grd.Text = "IxleZaGrid1"
        Me.Grd.ViewAddButton = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 439)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1092, 1)
        Me.Panel3.TabIndex = 10007
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.pnProgress)
        Me.Panel2.Controls.Add(Me.btnObjednat)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.txtPoznamka)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 440)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(1092, 58)
        Me.Panel2.TabIndex = 10006
        '
        'ILabel1
        '
        Appearance15.Image = My.Resources.Resources.arrow_state_blue_left
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance15
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel1.Location = New System.Drawing.Point(392, 10)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(397, 16)
        Me.ILabel1.TabIndex = 8
        Me.ILabel1.Text = "Zde klikněte pro dokončení objednávek"
        '
        'txtPoznamka
        '
        Me.txtPoznamka.AlwaysInEditMode = True
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPoznamka.Location = New System.Drawing.Point(10, 10)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.NullText = "Poznámka k objednávce"
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        Me.txtPoznamka.NullTextAppearance = Appearance19
        Me.txtPoznamka.Size = New System.Drawing.Size(228, 38)
        Me.txtPoznamka.TabIndex = 10
        Me.txtPoznamka.UseAppStyling = False
        Me.txtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnProgress
        '
        Me.pnProgress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnProgress.Controls.Add(Me.PG1)
        Me.pnProgress.Controls.Add(Me.lblProgress)
        Me.pnProgress.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnProgress.Location = New System.Drawing.Point(789, 10)
        Me.pnProgress.Name = "pnProgress"
        Me.pnProgress.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.pnProgress.Size = New System.Drawing.Size(293, 38)
        Me.pnProgress.TabIndex = 9
        Me.pnProgress.Visible = False
        '
        'PG1
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BorderColor = System.Drawing.Color.DodgerBlue
        Me.PG1.Appearance = Appearance16
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance17.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance17
        Me.PG1.Location = New System.Drawing.Point(10, 32)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(283, 6)
        Me.PG1.TabIndex = 2
        Me.PG1.Text = " "
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 70
        '
        'lblProgress
        '
        Appearance18.ForeColor = System.Drawing.Color.DodgerBlue
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblProgress.Appearance = Appearance18
        Me.lblProgress.AutoTranslate = True
        Me.lblProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgress.Location = New System.Drawing.Point(10, 0)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(283, 38)
        Me.lblProgress.TabIndex = 4
        Me.lblProgress.Text = "Hledání náhrad..."
        '
        'btnObjednat
        '
        Appearance20.BackColor = System.Drawing.Color.LightGray
        Appearance20.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance20.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance20.BorderColor = System.Drawing.Color.DarkGray
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.btnObjednat.Appearance = Appearance20
        Me.btnObjednat.AutoTranslate = True
        Me.btnObjednat.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnObjednat.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnObjednat.Checked = False
        Me.btnObjednat.Dock = System.Windows.Forms.DockStyle.Left
        Appearance21.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance21.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.btnObjednat.HotTrackAppearance = Appearance21
        Me.btnObjednat.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnObjednat.Location = New System.Drawing.Point(248, 10)
        Me.btnObjednat.Name = "btnObjednat"
        Me.btnObjednat.Size = New System.Drawing.Size(144, 38)
        Me.btnObjednat.TabIndex = 7
        Me.btnObjednat.Text = "Objednat z poboček"
        Me.btnObjednat.UseAppStyling = False
        Me.btnObjednat.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnObjednat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(424, 23)
        Me.Panel4.TabIndex = 4
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(200, 100)
        Me.Panel5.TabIndex = 0
        '
        'chkZpracovat
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.chkZpracovat.Appearance = Appearance22
        Me.chkZpracovat.AutoTranslate = True
        Me.chkZpracovat.BackColor = System.Drawing.Color.Transparent
        Me.chkZpracovat.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZpracovat.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkZpracovat.Location = New System.Drawing.Point(357, 553)
        Me.chkZpracovat.Name = "chkZpracovat"
        Me.chkZpracovat.Size = New System.Drawing.Size(21, 16)
        Me.chkZpracovat.TabIndex = 10005
        Me.chkZpracovat.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(238, 10)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(10, 38)
        Me.Panel6.TabIndex = 11
        '
        'frmOrderFromBranch
        '
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButtonText = "Zavřít"
        Me.ClientSize = New System.Drawing.Size(1092, 584)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkZpracovat)
        Me.Controls.Add(Me.UltraNumericEditor1)
        Me.Controls.Add(Me.ICaptionEditForm2)
        Me.Name = "frmOrderFromBranch"
        Me.Text = "Objednat z poboček"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm2, 0)
        Me.Controls.SetChildIndex(Me.UltraNumericEditor1, 0)
        Me.Controls.SetChildIndex(Me.chkZpracovat, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnProgress.ResumeLayout(False)
        CType(Me.chkZpracovat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ICaptionEditForm2 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkZpracovat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnObjednat As Ixleza.Controls.NButton
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnProgress As System.Windows.Forms.Panel
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblProgress As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
End Class
