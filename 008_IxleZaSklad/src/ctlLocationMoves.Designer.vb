<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlLocationMoves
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlLocationMoves))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter
        Me.Grd2 = New Core.IxleZaGrid
        Me.Grd1 = New Core.IxleZaGrid
        CType(Me.Grd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IFormSplitter1
        '
        DirectCast(Me.IFormSplitter1, Infragistics.Win.Misc.UltraSplitter).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(257, 0)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        DirectCast(Me.IFormSplitter1, Infragistics.Win.Misc.UltraSplitter).RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 363)
        Me.IFormSplitter1.TabIndex = 236
        DirectCast(Me.IFormSplitter1, Infragistics.Win.Misc.UltraSplitter).UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Grd2
        '
        Me.Grd2.AddButtonText = "Nová položka"
        Me.Grd2.ApprovingAutoCheck = False
        Me.Grd2.ApprovingFieldDocument = ""
        Me.Grd2.ApprovingFieldIndicator = ""
        Me.Grd2.ApprovingVisibleFields = CType(resources.GetObject("Grd2.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd2.AutoClipboard = True
        Me.Grd2.AutoTranslate = True
        Me.Grd2.CommandTimeout = 600000
        Me.Grd2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd2.DefaultClipboardColumn = ""
        Me.Grd2.DefaultPageSize = 30000
        Me.Grd2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd2.HoldSelection = True
        Me.Grd2.iAdapter1 = Nothing
        Me.Grd2.iAdapter2 = Nothing
        Me.Grd2.iChildColumn = ""
        Me.Grd2.iDataSet = Nothing
        Me.Grd2.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd2.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.Grd2.iParentColumn = ""
        Me.Grd2.iQryFind = ""
        Me.Grd2.iQryLevel1 = ""
        Me.Grd2.iQryLevel2 = ""
        Me.Grd2.IsSuspended = False
        Me.Grd2.Location = New System.Drawing.Point(263, 0)
        Me.Grd2.Name = "Grd2"
        Me.Grd2.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd2.Pager = PagingInfo1
        Me.Grd2.PagerEnabled = False
        Me.Grd2.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.SpinningWheel
        Me.Grd2.RowIndicatorCondition_Black = -1
        Me.Grd2.RowIndicatorCondition_Blue = -1
        Me.Grd2.RowIndicatorCondition_BlueDark = -1
        Me.Grd2.RowIndicatorCondition_BlueLight = -1
        Me.Grd2.RowIndicatorCondition_Gray = 0
        Me.Grd2.RowIndicatorCondition_GrayDark = -1
        Me.Grd2.RowIndicatorCondition_GrayLight = -1
        Me.Grd2.RowIndicatorCondition_Green = -1
        Me.Grd2.RowIndicatorCondition_GreenLight = -1
        Me.Grd2.RowIndicatorCondition_Red = -1
        Me.Grd2.RowIndicatorCondition_RedCrimson = -1
        Me.Grd2.RowIndicatorCondition_RedDark = -1
        Me.Grd2.RowIndicatorCondition_RedLight = -1
        Me.Grd2.RowIndicatorCondition_White = -1
        Me.Grd2.RowIndicatorCondition_Yelow = 1
        Me.Grd2.RowIndicatorCondition_YelowDark = -1
        Me.Grd2.RowIndicatorCondition_YelowLight = -1
        Me.Grd2.RowIndicatorEnabled = True
        Me.Grd2.RowIndicatorFieldData = "IDStav"
        Me.Grd2.SetDataReadOnly = True
        Me.Grd2.Size = New System.Drawing.Size(532, 363)
        Me.Grd2.StyleSetName = "gridstyle1"
        Me.Grd2.TabIndex = 237
        Me.Grd2.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd2.ViewAddButton = False
        '
        'Grd1
        '
        Me.Grd1.AddButtonText = "Nová položka"
        Me.Grd1.ApprovingAutoCheck = False
        Me.Grd1.ApprovingFieldDocument = ""
        Me.Grd1.ApprovingFieldIndicator = ""
        Me.Grd1.ApprovingVisibleFields = CType(resources.GetObject("Grd1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd1.AutoClipboard = True
        Me.Grd1.AutoTranslate = True
        Me.Grd1.CommandTimeout = 600000
        Me.Grd1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd1.DefaultClipboardColumn = ""
        Me.Grd1.DefaultPageSize = 30000
        Me.Grd1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Grd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Grd1.HoldSelection = True
        Me.Grd1.iAdapter1 = Nothing
        Me.Grd1.iAdapter2 = Nothing
        Me.Grd1.iChildColumn = ""
        Me.Grd1.iDataSet = Nothing
        Me.Grd1.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd1.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.Grd1.iParentColumn = ""
        Me.Grd1.iQryFind = ""
        Me.Grd1.iQryLevel1 = ""
        Me.Grd1.iQryLevel2 = ""
        Me.Grd1.IsSuspended = False
        Me.Grd1.Location = New System.Drawing.Point(0, 0)
        Me.Grd1.Name = "Grd1"
        Me.Grd1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 30000
        PagingInfo2.Rows = 0
        Me.Grd1.Pager = PagingInfo2
        Me.Grd1.PagerEnabled = False
        Me.Grd1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.SpinningWheel
        Me.Grd1.RowIndicatorCondition_Black = -1
        Me.Grd1.RowIndicatorCondition_Blue = -1
        Me.Grd1.RowIndicatorCondition_BlueDark = -1
        Me.Grd1.RowIndicatorCondition_BlueLight = -1
        Me.Grd1.RowIndicatorCondition_Gray = 0
        Me.Grd1.RowIndicatorCondition_GrayDark = -1
        Me.Grd1.RowIndicatorCondition_GrayLight = -1
        Me.Grd1.RowIndicatorCondition_Green = -1
        Me.Grd1.RowIndicatorCondition_GreenLight = -1
        Me.Grd1.RowIndicatorCondition_Red = -1
        Me.Grd1.RowIndicatorCondition_RedCrimson = -1
        Me.Grd1.RowIndicatorCondition_RedDark = -1
        Me.Grd1.RowIndicatorCondition_RedLight = -1
        Me.Grd1.RowIndicatorCondition_White = -1
        Me.Grd1.RowIndicatorCondition_Yelow = 1
        Me.Grd1.RowIndicatorCondition_YelowDark = -1
        Me.Grd1.RowIndicatorCondition_YelowLight = -1
        Me.Grd1.RowIndicatorEnabled = True
        Me.Grd1.RowIndicatorFieldData = "IDStav"
        Me.Grd1.SetDataReadOnly = True
        Me.Grd1.Size = New System.Drawing.Size(257, 363)
        Me.Grd1.StyleSetName = "gridstyle1"
        Me.Grd1.TabIndex = 235
        Me.Grd1.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd1.ViewAddButton = False
        '
        'ctlLocationMoves
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grd2)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.Grd1)
        Me.Name = "ctlLocationMoves"
        Me.Size = New System.Drawing.Size(795, 363)
        CType(Me.Grd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd1 As Core.IxleZaGrid
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents Grd2 As Core.IxleZaGrid

End Class
