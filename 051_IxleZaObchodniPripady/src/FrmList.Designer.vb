Partial Class FrmList
  Inherits Ixleza.Controls.IForm

  'Požadováno návrhářem Windows Form.
  Private components As System.ComponentModel.IContainer

  'Uvolnění všech použitých zdrojů.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
  Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
  Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
  Friend WithEvents _FrmList_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _FrmList_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _FrmList_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _FrmList_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents Pripady1 As IxleZa.ObchodniPripady.Pripady

  'Vyžadováno návrhářem Windows Forms.
  'Upozornění: následující procedura je vyžadována návrhářem Windows Forms
  'Může být upravováno v návrháři Windows Forms. 
  'Neupravovat v editoru zdrojového kódu.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmList))
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.BtnOK = New Ixleza.Controls.IStandardButton
    Me.BtnCancel = New Ixleza.Controls.IStandardButton
    Me.Pripady1 = New IxleZa.ObchodniPripady.Pripady
    Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
    Me._FrmList_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmList_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmList_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmList_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me.Panel1.SuspendLayout()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.BtnOK)
    Me.Panel1.Controls.Add(Me.BtnCancel)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(4, 453)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(856, 42)
    Me.Panel1.TabIndex = 0
    '
    'BtnOK
    '
    Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
    Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
    Me.BtnOK.Location = New System.Drawing.Point(684, 8)
    Me.BtnOK.Name = "BtnOK"
    Me.BtnOK.ShowOutline = False
    Me.BtnOK.Size = New System.Drawing.Size(80, 28)
    Me.BtnOK.TabIndex = 303
    Me.BtnOK.Text = "Uložit"
    '
    'BtnCancel
    '
    Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnCancel.BackColorInternal = System.Drawing.SystemColors.Control
    Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BtnCancel.Location = New System.Drawing.Point(768, 8)
    Me.BtnCancel.Name = "BtnCancel"
    Me.BtnCancel.ShowOutline = False
    Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
    Me.BtnCancel.TabIndex = 302
    Me.BtnCancel.Text = "Zavřít"
    '
    'Pripady1
    '
    Me.Pripady1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Pripady1.IDKontakt = -1
    Me.Pripady1.Location = New System.Drawing.Point(4, 24)
    Me.Pripady1.Name = "Pripady1"
    Me.Pripady1.Size = New System.Drawing.Size(856, 429)
    Me.Pripady1.TabIndex = 1
    '
    'UltraToolbarsManager1
    '
    Me.UltraToolbarsManager1.DesignerFlags = 1
    Me.UltraToolbarsManager1.DockWithinContainer = Me
    Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
    Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
    '
    '_FrmList_Toolbars_Dock_Area_Left
    '
    Me._FrmList_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmList_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmList_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._FrmList_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmList_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
    Me._FrmList_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
    Me._FrmList_Toolbars_Dock_Area_Left.Name = "_FrmList_Toolbars_Dock_Area_Left"
    Me._FrmList_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 471)
    Me._FrmList_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_FrmList_Toolbars_Dock_Area_Right
    '
    Me._FrmList_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmList_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmList_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._FrmList_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmList_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
    Me._FrmList_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(860, 24)
    Me._FrmList_Toolbars_Dock_Area_Right.Name = "_FrmList_Toolbars_Dock_Area_Right"
    Me._FrmList_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 471)
    Me._FrmList_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_FrmList_Toolbars_Dock_Area_Top
    '
    Me._FrmList_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmList_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmList_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._FrmList_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmList_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._FrmList_Toolbars_Dock_Area_Top.Name = "_FrmList_Toolbars_Dock_Area_Top"
    Me._FrmList_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(864, 24)
    Me._FrmList_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_FrmList_Toolbars_Dock_Area_Bottom
    '
    Me._FrmList_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmList_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._FrmList_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._FrmList_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmList_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
    Me._FrmList_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 495)
    Me._FrmList_Toolbars_Dock_Area_Bottom.Name = "_FrmList_Toolbars_Dock_Area_Bottom"
    Me._FrmList_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(864, 4)
    Me._FrmList_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'FrmList
    '
    Me.AcceptButton = Me.BtnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.CancelButton = Me.BtnCancel
    Me.ClientSize = New System.Drawing.Size(864, 499)
    Me.Controls.Add(Me.Pripady1)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me._FrmList_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._FrmList_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._FrmList_Toolbars_Dock_Area_Top)
    Me.Controls.Add(Me._FrmList_Toolbars_Dock_Area_Bottom)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "FrmList"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "FrmList"
    Me.Panel1.ResumeLayout(False)
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
