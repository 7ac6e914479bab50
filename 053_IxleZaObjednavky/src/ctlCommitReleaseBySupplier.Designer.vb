<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCommitReleaseBySupplier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCommitReleaseBySupplier))
        Dim GrdDesignDefs As New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Commit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Commit")
        Me.ctlCommitRelease_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Grd = New Core.IxleZaGrid()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me.ctlCommitRelease_Fill_Panel.ClientArea.SuspendLayout()
        Me.ctlCommitRelease_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctlCommitRelease_Fill_Panel.ClientArea
        '
        Me.ctlCommitRelease_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.ctlCommitRelease_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlCommitRelease_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlCommitRelease_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.ctlCommitRelease_Fill_Panel.Name = "ctlCommitRelease_Fill_Panel"
        Me.ctlCommitRelease_Fill_Panel.Size = New System.Drawing.Size(409, 214)
        Me.ctlCommitRelease_Fill_Panel.TabIndex = 0
        '
        '_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left
        '
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.Name = "_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left"
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 214)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        '_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right
        '
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(409, 25)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.Name = "_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right"
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 214)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top
        '
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.Name = "_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top"
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(409, 25)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        '_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom
        '
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 239)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.Name = "_ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom"
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(409, 0)
        Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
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
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 5000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        GrdDesignDefs.ColumnForCount = "ID"
        GrdDesignDefs.ColumnSortOver = "Kod_Zbozi"
        GrdDesignDefs.CurrentPageIndex = 1
        GrdDesignDefs.PageSize = 5000
        GrdDesignDefs.Rows = 0
        Me.Grd.Pager = GrdDesignDefs
        Me.Grd.PagerEnabled = True
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Snake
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
        Me.Grd.Size = New System.Drawing.Size(409, 214)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 194
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool1.SharedPropsInternal.Caption = "Potvrdit"
        ButtonTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        '
        'ctlCommitReleaseBySupplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ctlCommitRelease_Fill_Panel)
        Me.Controls.Add(Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top)
        Me.Name = "ctlCommitReleaseBySupplier"
        Me.Size = New System.Drawing.Size(409, 239)
        Me.ctlCommitRelease_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ctlCommitRelease_Fill_Panel.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ctlCommitRelease_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlCommitReleaseBySupplier_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
