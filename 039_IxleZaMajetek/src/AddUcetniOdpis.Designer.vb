<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddUcetniOdpis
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddUcetniOdpis))
        Me.AddDanovyOdpis_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.txt_Poznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nm_Castka = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AddDanovyOdpis_Fill_Panel.SuspendLayout()
        CType(Me.datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Poznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddDanovyOdpis_Fill_Panel
        '
        Me.AddDanovyOdpis_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.datum)
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.txt_Poznamka)
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.nm_Castka)
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddDanovyOdpis_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddDanovyOdpis_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDanovyOdpis_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddDanovyOdpis_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.AddDanovyOdpis_Fill_Panel.Name = "AddDanovyOdpis_Fill_Panel"
        Me.AddDanovyOdpis_Fill_Panel.Size = New System.Drawing.Size(432, 211)
        Me.AddDanovyOdpis_Fill_Panel.TabIndex = 0
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(11, 10)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(114, 19)
        Me.UltraLabel3.TabIndex = 132
        Me.UltraLabel3.Tag = "<LS:12#>"
        Me.UltraLabel3.Text = "Datum :"
        '
        'datum
        '
        Me.datum.Location = New System.Drawing.Point(144, 6)
        Me.datum.Name = "datum"
        Me.datum.Size = New System.Drawing.Size(144, 21)
        Me.datum.TabIndex = 131
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 62)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel2.TabIndex = 130
        Me.UltraLabel2.Tag = "<LS:14#>"
        Me.UltraLabel2.Text = "Poznámka"
        '
        'txt_Poznamka
        '
        Me.txt_Poznamka.Location = New System.Drawing.Point(6, 84)
        Me.txt_Poznamka.Multiline = True
        Me.txt_Poznamka.Name = "txt_Poznamka"
        Me.txt_Poznamka.Size = New System.Drawing.Size(418, 79)
        Me.txt_Poznamka.TabIndex = 129
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(11, 37)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(114, 19)
        Me.UltraLabel1.TabIndex = 126
        Me.UltraLabel1.Tag = "<LS:13#>"
        Me.UltraLabel1.Text = "Odpisována částka :"
        '
        'nm_Castka
        '
        Me.nm_Castka.FormatString = "#0.00"
        Me.nm_Castka.Location = New System.Drawing.Point(144, 33)
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka.Size = New System.Drawing.Size(100, 21)
        Me.nm_Castka.TabIndex = 125
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(244, 175)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 123
        Me.BtnOK.Tag = "<LS:15#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(338, 175)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 124
        Me.BtnStorno.Tag = "<LS:16#>"
        Me.BtnStorno.Text = "Storno"
        '
        '_AddDanovyOdpis_Toolbars_Dock_Area_Left
        '
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.Name = "_AddDanovyOdpis_Toolbars_Dock_Area_Left"
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 211)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_AddDanovyOdpis_Toolbars_Dock_Area_Right
        '
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(436, 24)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.Name = "_AddDanovyOdpis_Toolbars_Dock_Area_Right"
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 211)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddDanovyOdpis_Toolbars_Dock_Area_Top
        '
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.Name = "_AddDanovyOdpis_Toolbars_Dock_Area_Top"
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(440, 24)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AddDanovyOdpis_Toolbars_Dock_Area_Bottom
        '
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 235)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.Name = "_AddDanovyOdpis_Toolbars_Dock_Area_Bottom"
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(440, 4)
        Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AddUcetniOdpis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 239)
        Me.Controls.Add(Me.AddDanovyOdpis_Fill_Panel)
        Me.Controls.Add(Me._AddDanovyOdpis_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AddDanovyOdpis_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AddDanovyOdpis_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._AddDanovyOdpis_Toolbars_Dock_Area_Bottom)
        Me.Name = "AddUcetniOdpis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:11#>"
        Me.Text = "Účetní odpis majetku "
        Me.AddDanovyOdpis_Fill_Panel.ResumeLayout(False)
        Me.AddDanovyOdpis_Fill_Panel.PerformLayout()
        CType(Me.datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Poznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AddDanovyOdpis_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _AddDanovyOdpis_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddDanovyOdpis_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddDanovyOdpis_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddDanovyOdpis_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Castka As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txt_Poznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents datum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
End Class
