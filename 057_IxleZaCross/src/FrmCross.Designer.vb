<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCross
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _FrmCrossUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FrmCrossUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FrmCrossUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FrmCrossUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents CtlCross1 As IxleZa.Cross.ctlCross
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents _FrmCrossAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._FrmCrossUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FrmCrossUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FrmCrossUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FrmCrossUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FrmCrossAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CtlCross1 = New IxleZa.Cross.ctlCross
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.HostControl = Me
        '
        '_FrmCrossUnpinnedTabAreaLeft
        '
        Me._FrmCrossUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._FrmCrossUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FrmCrossUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._FrmCrossUnpinnedTabAreaLeft.Name = "_FrmCrossUnpinnedTabAreaLeft"
        Me._FrmCrossUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._FrmCrossUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 611)
        Me._FrmCrossUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_FrmCrossUnpinnedTabAreaRight
        '
        Me._FrmCrossUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._FrmCrossUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FrmCrossUnpinnedTabAreaRight.Location = New System.Drawing.Point(1074, 0)
        Me._FrmCrossUnpinnedTabAreaRight.Name = "_FrmCrossUnpinnedTabAreaRight"
        Me._FrmCrossUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._FrmCrossUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 611)
        Me._FrmCrossUnpinnedTabAreaRight.TabIndex = 2
        '
        '_FrmCrossUnpinnedTabAreaTop
        '
        Me._FrmCrossUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._FrmCrossUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FrmCrossUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._FrmCrossUnpinnedTabAreaTop.Name = "_FrmCrossUnpinnedTabAreaTop"
        Me._FrmCrossUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._FrmCrossUnpinnedTabAreaTop.Size = New System.Drawing.Size(1074, 0)
        Me._FrmCrossUnpinnedTabAreaTop.TabIndex = 3
        '
        '_FrmCrossUnpinnedTabAreaBottom
        '
        Me._FrmCrossUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._FrmCrossUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FrmCrossUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 611)
        Me._FrmCrossUnpinnedTabAreaBottom.Name = "_FrmCrossUnpinnedTabAreaBottom"
        Me._FrmCrossUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._FrmCrossUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1074, 0)
        Me._FrmCrossUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_FrmCrossAutoHideControl
        '
        Me._FrmCrossAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FrmCrossAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._FrmCrossAutoHideControl.Name = "_FrmCrossAutoHideControl"
        Me._FrmCrossAutoHideControl.Owner = Me.UltraDockManager1
        Me._FrmCrossAutoHideControl.Size = New System.Drawing.Size(0, 611)
        Me._FrmCrossAutoHideControl.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.CtlCross1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1074, 563)
        Me.Panel1.TabIndex = 312
        '
        'CtlCross1
        '
        Me.CtlCross1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCross1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCross1.Name = "CtlCross1"
        Me.CtlCross1.Size = New System.Drawing.Size(1074, 563)
        Me.CtlCross1.TabIndex = 6
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Ixleza.CROSS - Převodník OE čísel"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 11, 15, 16, 42, 48, 279)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 11, 15, 16, 42, 48, 279)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Foreign_kalk
        Me.IxlezaCaption1.Description = "Nástroj pro evidenci křížových vazeb mezi OE čísly (originálními čísly) a skupina" & _
            "mi (karty produtků - skupin)"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Search_Document_Folder
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(1074, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Relative
        Me.IxlezaCaption1.TabIndex = 313
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.bez_omezeni
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'FrmCross
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1074, 611)
        Me.Controls.Add(Me._FrmCrossAutoHideControl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me._FrmCrossUnpinnedTabAreaTop)
        Me.Controls.Add(Me._FrmCrossUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._FrmCrossUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._FrmCrossUnpinnedTabAreaRight)
        Me.Name = "FrmCross"
        Me.Text = "CROSS"
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
