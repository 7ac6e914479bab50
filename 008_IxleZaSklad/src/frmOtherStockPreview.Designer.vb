<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOtherStockPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOtherStockPreview))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Core.IxleZaGrid
        Me.Panel_Cancel = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Cancel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 35)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standard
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
        Me.Grd.Size = New System.Drawing.Size(649, 342)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 311
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'Panel_Cancel
        '
        Me.Panel_Cancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Cancel.Controls.Add(Me.UltraLabel1)
        Me.Panel_Cancel.Controls.Add(Me.BtnStorno)
        Me.Panel_Cancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Cancel.Location = New System.Drawing.Point(0, 377)
        Me.Panel_Cancel.Name = "Panel_Cancel"
        Me.Panel_Cancel.Size = New System.Drawing.Size(649, 44)
        Me.Panel_Cancel.TabIndex = 361
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(649, 1)
        Me.UltraLabel1.TabIndex = 10
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(567, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 6
        Me.BtnStorno.Tag = "<LS:110#>"
        Me.BtnStorno.Text = "Storno"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 3, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 3, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Parametry
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Info_32__2_
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(649, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.This_Month
        Me.ICaptionEditForm1.TabIndex = 362
        Me.ICaptionEditForm1.Text = "Výskyt v jiných skladech"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmOtherStockPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(649, 421)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel_Cancel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmOtherStockPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výskyt v jiných skladech"
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Cancel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents Panel_Cancel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
