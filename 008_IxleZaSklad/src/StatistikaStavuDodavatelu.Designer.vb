<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatistikaStavuDodavatelu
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
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StatistikaStavuDodavatelu))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.GrdStatDodStavy = New Core.IxleZaGrid()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.GrdStatDodStavy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GrdStatDodStavy)
        Me.Panel1.Controls.Add(Me.ICaptionEditForm1)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(681, 525)
        Me.Panel1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Statistika importu stavů dodavatelů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Sklad.My.Resources.Resources.Info_32__2_
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(681, 42)
        Me.ICaptionEditForm1.TabIndex = 431
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 481)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(681, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(681, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(599, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:14#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'GrdStatDodStavy
        '
        Me.GrdStatDodStavy.AddButtonText = "Nová položka"
        Me.GrdStatDodStavy.ApprovingAutoCheck = False
        Me.GrdStatDodStavy.ApprovingFieldDocument = ""
        Me.GrdStatDodStavy.ApprovingFieldIndicator = ""
        Me.GrdStatDodStavy.ApprovingVisibleFields = CType(resources.GetObject("GrdStatDodStavy.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdStatDodStavy.AutoTranslate = True
        Me.GrdStatDodStavy.CommandTimeout = 600000
        Me.GrdStatDodStavy.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdStatDodStavy.DefaultPageSize = 30000
        Me.GrdStatDodStavy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdStatDodStavy.HoldSelection = True
        Me.GrdStatDodStavy.iAdapter1 = Nothing
        Me.GrdStatDodStavy.iAdapter2 = Nothing
        Me.GrdStatDodStavy.iChildColumn = ""
        Me.GrdStatDodStavy.iDataSet = Nothing
        Me.GrdStatDodStavy.iParentColumn = ""
        Me.GrdStatDodStavy.iQryLevel1 = ""
        Me.GrdStatDodStavy.iQryLevel2 = ""
        Me.GrdStatDodStavy.IsSuspended = False
        Me.GrdStatDodStavy.Location = New System.Drawing.Point(0, 42)
        Me.GrdStatDodStavy.Name = "GrdStatDodStavy"
        Me.GrdStatDodStavy.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdStatDodStavy.Pager = PagingInfo1
        Me.GrdStatDodStavy.PagerEnabled = True
        Me.GrdStatDodStavy.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.GalleryImage
        Me.GrdStatDodStavy.RowIndicatorCondition_Black = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_Blue = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_BlueDark = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_BlueLight = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_Gray = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_GrayDark = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_GrayLight = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_Green = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_GreenLight = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_Red = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_RedCrimson = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_RedDark = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_RedLight = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_White = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_Yelow = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_YelowDark = -1
        Me.GrdStatDodStavy.RowIndicatorCondition_YelowLight = -1
        Me.GrdStatDodStavy.RowIndicatorEnabled = False
        Me.GrdStatDodStavy.RowIndicatorFieldData = ""
        Me.GrdStatDodStavy.SetDataReadOnly = True
        Me.GrdStatDodStavy.Size = New System.Drawing.Size(681, 439)
        Me.GrdStatDodStavy.StyleSetName = "gridstyle1"
        Me.GrdStatDodStavy.TabIndex = 432
        Me.GrdStatDodStavy.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdStatDodStavy.ViewAddButton = False
        '
        'StatistikaStavuDodavatelu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 525)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "StatistikaStavuDodavatelu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistika importu stavů dodavatelů"
        Me.Panel1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.GrdStatDodStavy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Public WithEvents GrdStatDodStavy As Core.IxleZaGrid
End Class
