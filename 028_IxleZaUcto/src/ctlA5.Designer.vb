<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlA5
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
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.GrdA5 = New Core.IxleZaGrid
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdA5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(713, 458)
        Me.Panel1.TabIndex = 293
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdA5)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 458)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdA5
        '
        Me.GrdA5.AddButtonText = "Nová položka"
        Me.GrdA5.ApprovingAutoCheck = False
        Me.GrdA5.ApprovingFieldDocument = ""
        Me.GrdA5.ApprovingFieldIndicator = ""
        Me.GrdA5.ApprovingVisibleFields = Nothing
        Me.GrdA5.AutoClipboard = True
        Me.GrdA5.AutoTranslate = True
        Me.GrdA5.CommandTimeout = 600000
        Me.GrdA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdA5.DefaultClipboardColumn = ""
        Me.GrdA5.DefaultPageSize = 30000
        Me.GrdA5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdA5.HoldSelection = True
        Me.GrdA5.iAdapter1 = Nothing
        Me.GrdA5.iAdapter2 = Nothing
        Me.GrdA5.iChildColumn = ""
        Me.GrdA5.iDataSet = Nothing
        Me.GrdA5.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdA5.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdA5.iParentColumn = ""
        Me.GrdA5.iQryLevel1 = ""
        Me.GrdA5.iQryLevel2 = ""
        Me.GrdA5.IsSuspended = False
        Me.GrdA5.Location = New System.Drawing.Point(0, 0)
        Me.GrdA5.Name = "GrdA5"
        Me.GrdA5.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdA5.Pager = PagingInfo1
        Me.GrdA5.PagerEnabled = False
        Me.GrdA5.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.OneBar
        Me.GrdA5.RowIndicatorCondition_Black = -1
        Me.GrdA5.RowIndicatorCondition_Blue = -1
        Me.GrdA5.RowIndicatorCondition_BlueDark = -1
        Me.GrdA5.RowIndicatorCondition_BlueLight = -1
        Me.GrdA5.RowIndicatorCondition_Gray = -1
        Me.GrdA5.RowIndicatorCondition_GrayDark = -1
        Me.GrdA5.RowIndicatorCondition_GrayLight = -1
        Me.GrdA5.RowIndicatorCondition_Green = -1
        Me.GrdA5.RowIndicatorCondition_GreenLight = -1
        Me.GrdA5.RowIndicatorCondition_Red = -1
        Me.GrdA5.RowIndicatorCondition_RedCrimson = -1
        Me.GrdA5.RowIndicatorCondition_RedDark = -1
        Me.GrdA5.RowIndicatorCondition_RedLight = -1
        Me.GrdA5.RowIndicatorCondition_White = -1
        Me.GrdA5.RowIndicatorCondition_Yelow = -1
        Me.GrdA5.RowIndicatorCondition_YelowDark = -1
        Me.GrdA5.RowIndicatorCondition_YelowLight = -1
        Me.GrdA5.RowIndicatorEnabled = False
        Me.GrdA5.RowIndicatorFieldData = ""
        Me.GrdA5.SetDataReadOnly = True
        Me.GrdA5.Size = New System.Drawing.Size(713, 458)
        Me.GrdA5.StyleSetName = "gridstyle1"
        Me.GrdA5.TabIndex = 291
        Me.GrdA5.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdA5.ViewAddButton = False
        '
        'ctlA5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ctlA5"
        Me.Size = New System.Drawing.Size(713, 458)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdA5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdA5 As Core.IxleZaGrid

End Class
