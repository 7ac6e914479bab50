<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DuvodVyrazeni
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DuvodVyrazeni))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DuvodVyrazeni_Fill_Panel = New System.Windows.Forms.Panel()
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblNazev = New Ixleza.Controls.ILabel()
        Me.btnCisNazvoslovi = New Ixleza.Controls.IStandardButton()
        Me.cboDuvodVyrazeni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.DuvodVyrazeni_Fill_Panel.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDuvodVyrazeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DuvodVyrazeni_Fill_Panel
        '
        Me.DuvodVyrazeni_Fill_Panel.Controls.Add(Me.txtPoznamka)
        Me.DuvodVyrazeni_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.DuvodVyrazeni_Fill_Panel.Controls.Add(Me.lblNazev)
        Me.DuvodVyrazeni_Fill_Panel.Controls.Add(Me.btnCisNazvoslovi)
        Me.DuvodVyrazeni_Fill_Panel.Controls.Add(Me.cboDuvodVyrazeni)
        Me.DuvodVyrazeni_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.DuvodVyrazeni_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.DuvodVyrazeni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DuvodVyrazeni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuvodVyrazeni_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.DuvodVyrazeni_Fill_Panel.Name = "DuvodVyrazeni_Fill_Panel"
        Me.DuvodVyrazeni_Fill_Panel.Size = New System.Drawing.Size(385, 242)
        Me.DuvodVyrazeni_Fill_Panel.TabIndex = 0
        '
        'txtPoznamka
        '
        Me.txtPoznamka.Location = New System.Drawing.Point(8, 104)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(368, 96)
        Me.txtPoznamka.TabIndex = 141
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 85)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel1.TabIndex = 140
        Me.UltraLabel1.Tag = "<LS:118#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'lblNazev
        '
        Me.lblNazev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazev.Location = New System.Drawing.Point(8, 17)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Size = New System.Drawing.Size(457, 23)
        Me.lblNazev.TabIndex = 139
        Me.lblNazev.Text = "UltraLabel1"
        '
        'btnCisNazvoslovi
        '
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.btnCisNazvoslovi.Appearance = Appearance20
        Me.btnCisNazvoslovi.ForeColor = System.Drawing.Color.Black
        Me.btnCisNazvoslovi.Location = New System.Drawing.Point(356, 46)
        Me.btnCisNazvoslovi.Name = "btnCisNazvoslovi"
        Me.btnCisNazvoslovi.Size = New System.Drawing.Size(21, 19)
        Me.btnCisNazvoslovi.TabIndex = 138
        Me.btnCisNazvoslovi.TabStop = False
        '
        'cboDuvodVyrazeni
        '
        Me.cboDuvodVyrazeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDuvodVyrazeni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboDuvodVyrazeni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDuvodVyrazeni.Location = New System.Drawing.Point(8, 46)
        Me.cboDuvodVyrazeni.Name = "cboDuvodVyrazeni"
        Me.cboDuvodVyrazeni.Size = New System.Drawing.Size(342, 19)
        Me.cboDuvodVyrazeni.TabIndex = 137
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(195, 206)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 121
        Me.BtnOK.Tag = "<LS:119#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(289, 206)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 122
        Me.BtnStorno.Tag = "<LS:120#>"
        Me.BtnStorno.Text = "Storno"
        '
        '_DuvodVyrazeni_Toolbars_Dock_Area_Left
        '
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.Name = "_DuvodVyrazeni_Toolbars_Dock_Area_Left"
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 242)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.WindowsXP
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_DuvodVyrazeni_Toolbars_Dock_Area_Right
        '
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(389, 24)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.Name = "_DuvodVyrazeni_Toolbars_Dock_Area_Right"
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 242)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DuvodVyrazeni_Toolbars_Dock_Area_Top
        '
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.Name = "_DuvodVyrazeni_Toolbars_Dock_Area_Top"
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(393, 24)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DuvodVyrazeni_Toolbars_Dock_Area_Bottom
        '
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 266)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.Name = "_DuvodVyrazeni_Toolbars_Dock_Area_Bottom"
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(393, 4)
        Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'DuvodVyrazeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(393, 270)
        Me.Controls.Add(Me.DuvodVyrazeni_Fill_Panel)
        Me.Controls.Add(Me._DuvodVyrazeni_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._DuvodVyrazeni_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._DuvodVyrazeni_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._DuvodVyrazeni_Toolbars_Dock_Area_Bottom)
        Me.Name = "DuvodVyrazeni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:117#>"
        Me.Text = "Zadejte důvod vyřazení ke kartě majetku :"
        Me.DuvodVyrazeni_Fill_Panel.ResumeLayout(False)
        Me.DuvodVyrazeni_Fill_Panel.PerformLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDuvodVyrazeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents DuvodVyrazeni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _DuvodVyrazeni_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DuvodVyrazeni_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DuvodVyrazeni_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DuvodVyrazeni_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents lblNazev As Ixleza.Controls.ILabel
    Friend WithEvents btnCisNazvoslovi As Ixleza.Controls.IStandardButton
    Public WithEvents cboDuvodVyrazeni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
End Class
