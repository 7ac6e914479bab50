<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlanDochazky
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
        Me.components = New System.ComponentModel.Container
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim setSmena As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("setSmena")
        Dim mnPop As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPop")
        Dim setSmena2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("setSmena")
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.btnUlozit = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Grd2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.AxCaption1 = New Core.AXCaption
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPop")
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 160)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(739, 162)
        Me.Grd.TabIndex = 380
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboStredisko)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.btnUlozit)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.cboMesic)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.cboRok)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(739, 100)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 381
        '
        'cboStredisko
        '
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStredisko.Location = New System.Drawing.Point(153, 64)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(111, 21)
        Me.cboStredisko.TabIndex = 380
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 64)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(144, 21)
        Me.UltraLabel3.TabIndex = 381
        Me.UltraLabel3.Tag = "<LS:53#>"
        Me.UltraLabel3.Text = "Středisko :"
        '
        'btnUlozit
        '
        Me.btnUlozit.Location = New System.Drawing.Point(606, 64)
        Me.btnUlozit.Name = "btnUlozit"
        Me.btnUlozit.Size = New System.Drawing.Size(121, 30)
        Me.btnUlozit.TabIndex = 379
        Me.btnUlozit.Tag = "<LS:54#>"
        Me.btnUlozit.Text = "Uložit nastavení"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(144, 21)
        Me.UltraLabel1.TabIndex = 376
        Me.UltraLabel1.Tag = "<LS:51#>"
        Me.UltraLabel1.Text = "Rok :"
        '
        'cboMesic
        '
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMesic.Location = New System.Drawing.Point(153, 37)
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(111, 21)
        Me.cboMesic.TabIndex = 377
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 37)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(144, 21)
        Me.UltraLabel2.TabIndex = 378
        Me.UltraLabel2.Tag = "<LS:52#>"
        Me.UltraLabel2.Text = "Měsíc :"
        '
        'cboRok
        '
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRok.Location = New System.Drawing.Point(153, 10)
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(111, 21)
        Me.cboRok.TabIndex = 375
        '
        '_frmPlanDochazky_Toolbars_Dock_Area_Left
        '
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.Name = "_frmPlanDochazky_Toolbars_Dock_Area_Left"
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 511)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.MdiMergeable = False
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        setSmena.SharedPropsInternal.Caption = "Nastavit směnu"
        setSmena.SharedPropsInternal.Tag = "<LS:76#>"
        mnPop.SharedPropsInternal.Caption = "mnPop"
        mnPop.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {setSmena2})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {setSmena, mnPop})
        '
        'Grd2
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd2, "mnPop")
        Me.Grd2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Grd2.Location = New System.Drawing.Point(0, 327)
        Me.Grd2.Name = "Grd2"
        Me.Grd2.Size = New System.Drawing.Size(739, 184)
        Me.Grd2.TabIndex = 386
        '
        '_frmPlanDochazky_Toolbars_Dock_Area_Right
        '
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(739, 0)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.Name = "_frmPlanDochazky_Toolbars_Dock_Area_Right"
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 511)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmPlanDochazky_Toolbars_Dock_Area_Top
        '
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.Name = "_frmPlanDochazky_Toolbars_Dock_Area_Top"
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(739, 0)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmPlanDochazky_Toolbars_Dock_Area_Bottom
        '
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 511)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.Name = "_frmPlanDochazky_Toolbars_Dock_Area_Bottom"
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(739, 23)
        Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 322)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(739, 5)
        Me.InboxControlStyler1.SetStyleSettings(Me.Splitter1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Splitter1.TabIndex = 387
        Me.Splitter1.TabStop = False
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Plánování směn"
        Me.AxCaption1.Description = "Tento modul slouží k plánování směn na vybraný měsíc."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.CalendarVista_48
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(739, 60)
        Me.AxCaption1.TabIndex = 392
        '
        'frmPlanDochazky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 534)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Grd2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me._frmPlanDochazky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmPlanDochazky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmPlanDochazky_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmPlanDochazky_Toolbars_Dock_Area_Bottom)
        Me.Name = "frmPlanDochazky"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:50#>"
        Me.Text = "frmPlanDochazky"
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnUlozit As Ixleza.Controls.IStandardButton
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _frmPlanDochazky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPlanDochazky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPlanDochazky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPlanDochazky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Grd2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxCaption1 As Core.AXCaption
End Class
