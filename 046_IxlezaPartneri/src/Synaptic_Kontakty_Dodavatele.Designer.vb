Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinChart

Partial Class Synaptic_Kontakty_Dodavatele
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer


    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Public WithEvents Grd_Dodavatele_Ridici As Infragistics.Win.UltraWinGrid.UltraGrid

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd_Dodavatele_Ridici = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.AxFindBar1 = New Core.AXFindBar()
        CType(Me.Grd_Dodavatele_Ridici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd_Dodavatele_Ridici
        '
        Me.Grd_Dodavatele_Ridici.Cursor = System.Windows.Forms.Cursors.Default
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.Name = "Tahoma"
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.Override.DefaultRowHeight = 10
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.Grd_Dodavatele_Ridici.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd_Dodavatele_Ridici.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd_Dodavatele_Ridici.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.DimGray
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.AllowMoveWithinGroup
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.CellPadding = 0
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.CellSpacing = 0
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance5.BackColor = System.Drawing.Color.Gainsboro
        Appearance5.BorderColor = System.Drawing.Color.Gainsboro
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.ItalicAsString = "False"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance6.BackColor = System.Drawing.Color.Azure
        Appearance6.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance6.BorderColor2 = System.Drawing.Color.Transparent
        Appearance6.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.HotTrackRowAppearance = Appearance6
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.White
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.RowAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.RowSelectorAppearance = Appearance3
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance4.BackColor = System.Drawing.Color.LightCyan
        Appearance4.BackColor2 = System.Drawing.Color.LightBlue
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BorderColor2 = System.Drawing.Color.White
        Appearance4.BorderColor3DBase = System.Drawing.Color.White
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.Grd_Dodavatele_Ridici.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.Grd_Dodavatele_Ridici.DisplayLayout.PriorityScrolling = True
        Me.Grd_Dodavatele_Ridici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Dodavatele_Ridici.Location = New System.Drawing.Point(0, 26)
        Me.Grd_Dodavatele_Ridici.Name = "Grd_Dodavatele_Ridici"
        Me.Grd_Dodavatele_Ridici.Size = New System.Drawing.Size(452, 297)
        Me.Grd_Dodavatele_Ridici.TabIndex = 230
        Me.Grd_Dodavatele_Ridici.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0
        Me.AxFindBar1.FilterValueTo = 0
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Hledat"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = True
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = False
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 0)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(452, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 232
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.All
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 5
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2007
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'Synaptic_Kontakty_Dodavatele
        '
        Me.Controls.Add(Me.Grd_Dodavatele_Ridici)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Name = "Synaptic_Kontakty_Dodavatele"
        Me.Size = New System.Drawing.Size(452, 323)
        CType(Me.Grd_Dodavatele_Ridici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
