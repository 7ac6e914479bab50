<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddTypPohybu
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
        Me.components = New System.ComponentModel.Container()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddTypPohybu))
        Me.AddTypPohybu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.opsetVlivNaCenu = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.txtZkratka = New Ixleza.Controls.ITextEditor()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me._AddTypPohybu_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._AddTypPohybu_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AddTypPohybu_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AddTypPohybu_Fill_Panel.SuspendLayout()
        CType(Me.opsetVlivNaCenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZkratka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddTypPohybu_Fill_Panel
        '
        Me.AddTypPohybu_Fill_Panel.Controls.Add(Me.opsetVlivNaCenu)
        Me.AddTypPohybu_Fill_Panel.Controls.Add(Me.txtZkratka)
        Me.AddTypPohybu_Fill_Panel.Controls.Add(Me.txtNazev)
        Me.AddTypPohybu_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.AddTypPohybu_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddTypPohybu_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddTypPohybu_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddTypPohybu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddTypPohybu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddTypPohybu_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.AddTypPohybu_Fill_Panel.Name = "AddTypPohybu_Fill_Panel"
        Me.AddTypPohybu_Fill_Panel.Size = New System.Drawing.Size(371, 172)
        Me.AddTypPohybu_Fill_Panel.TabIndex = 0
        '
        'opsetVlivNaCenu
        '
        Me.opsetVlivNaCenu.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = 0
        ValueListItem1.DisplayText = "Nemá vliv na vstupní/zůstatkovou cenu"
        ValueListItem2.DataValue = 1
        ValueListItem2.DisplayText = "Zvyšuje vstupní cenu"
        ValueListItem3.DataValue = 2
        ValueListItem3.DisplayText = "Snižuje zůstatkovou cenu"
        Me.opsetVlivNaCenu.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.opsetVlivNaCenu.ItemSpacingVertical = 5
        Me.opsetVlivNaCenu.Location = New System.Drawing.Point(58, 77)
        Me.opsetVlivNaCenu.Name = "opsetVlivNaCenu"
        Me.opsetVlivNaCenu.Size = New System.Drawing.Size(298, 61)
        Me.opsetVlivNaCenu.TabIndex = 135
        '
        'txtZkratka
        '
        Me.txtZkratka.Location = New System.Drawing.Point(58, 44)
        Me.txtZkratka.Name = "txtZkratka"
        Me.txtZkratka.Size = New System.Drawing.Size(298, 21)
        Me.txtZkratka.TabIndex = 132
        '
        'txtNazev
        '
        Me.txtNazev.Location = New System.Drawing.Point(58, 15)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(298, 21)
        Me.txtNazev.TabIndex = 131
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 48)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(54, 23)
        Me.UltraLabel2.TabIndex = 130
        Me.UltraLabel2.Tag = "<LS:45#>"
        Me.UltraLabel2.Text = "Zkratka :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 19)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel1.TabIndex = 129
        Me.UltraLabel1.Tag = "<LS:44#>"
        Me.UltraLabel1.Text = "Název :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(181, 136)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 127
        Me.BtnOK.Tag = "<LS:46#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(277, 136)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(86, 28)
        Me.BtnStorno.TabIndex = 128
        Me.BtnStorno.Tag = "<LS:47#>"
        Me.BtnStorno.Text = "Storno"
        '
        '_AddTypPohybu_Toolbars_Dock_Area_Left
        '
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.Name = "_AddTypPohybu_Toolbars_Dock_Area_Left"
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 172)
        Me._AddTypPohybu_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_AddTypPohybu_Toolbars_Dock_Area_Right
        '
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(375, 24)
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.Name = "_AddTypPohybu_Toolbars_Dock_Area_Right"
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 172)
        Me._AddTypPohybu_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddTypPohybu_Toolbars_Dock_Area_Top
        '
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.Name = "_AddTypPohybu_Toolbars_Dock_Area_Top"
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(379, 24)
        Me._AddTypPohybu_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddTypPohybu_Toolbars_Dock_Area_Bottom
        '
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 196)
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.Name = "_AddTypPohybu_Toolbars_Dock_Area_Bottom"
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(379, 4)
        Me._AddTypPohybu_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AddTypPohybu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(379, 200)
        Me.Controls.Add(Me.AddTypPohybu_Fill_Panel)
        Me.Controls.Add(Me._AddTypPohybu_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AddTypPohybu_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AddTypPohybu_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._AddTypPohybu_Toolbars_Dock_Area_Bottom)
        Me.Name = "AddTypPohybu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<LS:43#>"
        Me.Text = "Druh pohybu majetku "
        Me.AddTypPohybu_Fill_Panel.ResumeLayout(False)
        Me.AddTypPohybu_Fill_Panel.PerformLayout()
        CType(Me.opsetVlivNaCenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZkratka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AddTypPohybu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _AddTypPohybu_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddTypPohybu_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddTypPohybu_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddTypPohybu_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents txtZkratka As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents opsetVlivNaCenu As Infragistics.Win.UltraWinEditors.UltraOptionSet
End Class
