Partial Class Manager_MJDodavatele
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Grd As Core.IxleZaGrid
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Grd = New Core.IxleZaGrid()
        Me.PanelGrid.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.Grd)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(602, 394)
        Me.PanelGrid.TabIndex = 284
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd.Size = New System.Drawing.Size(602, 394)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 246
        Me.Grd.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'Manager_MJDodavatele
        '
        Me.Controls.Add(Me.PanelGrid)
        Me.Name = "Manager_MJDodavatele"
        Me.Size = New System.Drawing.Size(602, 394)
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
