<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlB3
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
        Dim PI As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.GrdB3 = New Core.IxleZaGrid()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdB3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdB3)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 458)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdB3
        '
        Me.GrdB3.AddButtonText = "Nová položka"
        Me.GrdB3.ApprovingAutoCheck = False
        Me.GrdB3.ApprovingFieldDocument = ""
        Me.GrdB3.ApprovingFieldIndicator = ""
        Me.GrdB3.ApprovingVisibleFields = Nothing
        Me.GrdB3.AutoClipboard = True
        Me.GrdB3.AutoTranslate = True
        Me.GrdB3.CommandTimeout = 600000
        Me.GrdB3.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdB3.DefaultClipboardColumn = ""
        Me.GrdB3.DefaultPageSize = 30000
        Me.GrdB3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdB3.HoldSelection = True
        Me.GrdB3.iAdapter1 = Nothing
        Me.GrdB3.iAdapter2 = Nothing
        Me.GrdB3.iChildColumn = ""
        Me.GrdB3.iDataSet = Nothing
        Me.GrdB3.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdB3.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdB3.iParentColumn = ""
        Me.GrdB3.iQryLevel1 = ""
        Me.GrdB3.iQryLevel2 = ""
        Me.GrdB3.IsSuspended = False
        Me.GrdB3.Location = New System.Drawing.Point(0, 0)
        Me.GrdB3.Name = "GrdB3"
        Me.GrdB3.NoItemsLabel = "Žádné položky ke zobrazení"
        PI.ColumnForCount = "ID"
        PI.ColumnSortOver = "Kod_Zbozi"
        PI.CurrentPageIndex = 1
        PI.PageSize = 30000
        PI.Rows = 0
        Me.GrdB3.Pager = PI
        Me.GrdB3.PagerEnabled = False
        Me.GrdB3.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Bar
        Me.GrdB3.RowIndicatorCondition_Black = -1
        Me.GrdB3.RowIndicatorCondition_Blue = -1
        Me.GrdB3.RowIndicatorCondition_BlueDark = -1
        Me.GrdB3.RowIndicatorCondition_BlueLight = -1
        Me.GrdB3.RowIndicatorCondition_Gray = -1
        Me.GrdB3.RowIndicatorCondition_GrayDark = -1
        Me.GrdB3.RowIndicatorCondition_GrayLight = -1
        Me.GrdB3.RowIndicatorCondition_Green = -1
        Me.GrdB3.RowIndicatorCondition_GreenLight = -1
        Me.GrdB3.RowIndicatorCondition_Red = -1
        Me.GrdB3.RowIndicatorCondition_RedCrimson = -1
        Me.GrdB3.RowIndicatorCondition_RedDark = -1
        Me.GrdB3.RowIndicatorCondition_RedLight = -1
        Me.GrdB3.RowIndicatorCondition_White = -1
        Me.GrdB3.RowIndicatorCondition_Yelow = -1
        Me.GrdB3.RowIndicatorCondition_YelowDark = -1
        Me.GrdB3.RowIndicatorCondition_YelowLight = -1
        Me.GrdB3.RowIndicatorEnabled = False
        Me.GrdB3.RowIndicatorFieldData = ""
        Me.GrdB3.SetDataReadOnly = True
        Me.GrdB3.Size = New System.Drawing.Size(713, 458)
        Me.GrdB3.StyleSetName = "gridstyle1"
        Me.GrdB3.TabIndex = 291
        Me.GrdB3.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdB3.ViewAddButton = False
        '
        'ctlB3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ctlB3"
        Me.Size = New System.Drawing.Size(713, 458)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdB3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdB3 As Core.IxleZaGrid
End Class
