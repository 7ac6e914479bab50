Namespace Dodavatele
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nabidka
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Nabidka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents txt_CisloDodavatele As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Nabidka_Polozky1 As IxleZa.Nabidky.Dodavatele.Nabidka_Polozky
    Friend WithEvents UltraTabControl6 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents LblVyrizuje As Ixleza.Controls.ILabel
    Friend WithEvents LblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents LblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents Btn_Vyrizuje As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl7_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Btn_Vyrizuje = New Ixleza.Controls.IStandardButton()
        Me.LblVyrizuje = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.LblZavedl = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.LblStredisko = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Nabidka_Polozky1 = New IxleZa.Nabidky.Dodavatele.Nabidka_Polozky()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AX_ObchodniPripad1 = New Core.AX_ObchodniPripad()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl6 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.Nabidka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.txt_CisloDodavatele = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl7_Fill_Panel.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTabControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl6.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.Nabidka_Fill_Panel.SuspendLayout()
        CType(Me.txt_CisloDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraTabPageControl7_Fill_Panel)
        Me.UltraTabPageControl7.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl7.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl7.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl7.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 18)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(370, 149)
        '
        'UltraTabPageControl7_Fill_Panel
        '
        Me.UltraTabPageControl7_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.Label3)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.Label5)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.Btn_Vyrizuje)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.LblVyrizuje)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.Label6)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.LblZavedl)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.Label4)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.LblStredisko)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.Label2)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.Label1)
        Me.UltraTabPageControl7_Fill_Panel.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl7_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraTabPageControl7_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabPageControl7_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl7_Fill_Panel.Name = "UltraTabPageControl7_Fill_Panel"
        Me.UltraTabPageControl7_Fill_Panel.Size = New System.Drawing.Size(370, 149)
        Me.UltraTabPageControl7_Fill_Panel.TabIndex = 0
        '
        'Label3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(8, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 20)
        Me.Label3.TabIndex = 316
        Me.Label3.Tag = "<LS:13#>"
        Me.Label3.Text = "Obchodní případ :"
        '
        'LblDatum
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance2
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatum.ForeColor = System.Drawing.Color.Black
        Me.LblDatum.Location = New System.Drawing.Point(124, 34)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(240, 18)
        Me.LblDatum.TabIndex = 314
        Me.LblDatum.Text = "0"
        '
        'Label5
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance3
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(8, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 18)
        Me.Label5.TabIndex = 313
        Me.Label5.Tag = "<LS:9#>"
        Me.Label5.Text = "Datum zavedení :"
        '
        'Btn_Vyrizuje
        '
        Me.Btn_Vyrizuje.BackColorInternal = System.Drawing.SystemColors.Control
        Me.Btn_Vyrizuje.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.Btn_Vyrizuje.Location = New System.Drawing.Point(298, 94)
        Me.Btn_Vyrizuje.Name = "Btn_Vyrizuje"
        Me.Btn_Vyrizuje.Size = New System.Drawing.Size(66, 20)
        Me.Btn_Vyrizuje.TabIndex = 312
        Me.Btn_Vyrizuje.Tag = "<LS:16#>"
        Me.Btn_Vyrizuje.Text = "Změnit"
        '
        'LblVyrizuje
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.LblVyrizuje.Appearance = Appearance4
        Me.LblVyrizuje.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblVyrizuje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblVyrizuje.ForeColor = System.Drawing.Color.Black
        Me.LblVyrizuje.Location = New System.Drawing.Point(124, 94)
        Me.LblVyrizuje.Name = "LblVyrizuje"
        Me.LblVyrizuje.Size = New System.Drawing.Size(172, 20)
        Me.LblVyrizuje.TabIndex = 310
        Me.LblVyrizuje.Text = "0"
        '
        'Label6
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance5
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(8, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 309
        Me.Label6.Tag = "<LS:12#>"
        Me.Label6.Text = "Vyřizuje :"
        '
        'LblZavedl
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.LblZavedl.Appearance = Appearance6
        Me.LblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZavedl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblZavedl.ForeColor = System.Drawing.Color.Black
        Me.LblZavedl.Location = New System.Drawing.Point(124, 74)
        Me.LblZavedl.Name = "LblZavedl"
        Me.LblZavedl.Size = New System.Drawing.Size(240, 18)
        Me.LblZavedl.TabIndex = 308
        Me.LblZavedl.Text = "0"
        '
        'Label4
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance7
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(8, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 18)
        Me.Label4.TabIndex = 307
        Me.Label4.Tag = "<LS:11#>"
        Me.Label4.Text = "Zavedl :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(370, 6)
        Me.UltraLabel2.TabIndex = 306
        '
        'LblStredisko
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.LblStredisko.Appearance = Appearance8
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblStredisko.ForeColor = System.Drawing.Color.Black
        Me.LblStredisko.Location = New System.Drawing.Point(124, 54)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Size = New System.Drawing.Size(240, 18)
        Me.LblStredisko.TabIndex = 172
        Me.LblStredisko.Text = "0"
        '
        'Label2
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance9
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(8, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 162
        Me.Label2.Tag = "<LS:10#>"
        Me.Label2.Text = "Středisko :"
        '
        'Label1
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance10
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 18)
        Me.Label1.TabIndex = 161
        Me.Label1.Tag = "<LS:8#>"
        Me.Label1.Text = "Číslo nabídky :"
        '
        'LblCislo
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance11
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.Location = New System.Drawing.Point(124, 8)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(240, 24)
        Me.LblCislo.TabIndex = 160
        Me.LblCislo.Text = "000000"
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 149)
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(370, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 149)
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(370, 0)
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 149)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(370, 0)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.UltraTabPageControl1.Controls.Add(Me.Nabidka_Polozky1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 18)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(776, 313)
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(0, 313)
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(776, 0)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(0, 313)
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(776, 0)
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(0, 313)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(776, 0)
        '
        'Nabidka_Polozky1
        '
        Me.Nabidka_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Nabidka_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Nabidka_Polozky1.Name = "Nabidka_Polozky1"
        Me.Nabidka_Polozky1.Size = New System.Drawing.Size(776, 313)
        Me.Nabidka_Polozky1.TabIndex = 281
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 18)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(396, 149)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(396, 149)
        Me.Panel1.TabIndex = 0
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(396, 149)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'UltraToolbarsDockArea5
        '
        Me.UltraToolbarsDockArea5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea5.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea5.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea5.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea5.Name = "UltraToolbarsDockArea5"
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(0, 149)
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(396, 0)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(0, 149)
        '
        'UltraToolbarsDockArea7
        '
        Me.UltraToolbarsDockArea7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea7.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea7.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea7.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea7.Name = "UltraToolbarsDockArea7"
        Me.UltraToolbarsDockArea7.Size = New System.Drawing.Size(396, 0)
        '
        'UltraToolbarsDockArea8
        '
        Me.UltraToolbarsDockArea8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea8.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(0, 149)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(396, 0)
        '
        'AX_ObchodniPripad1
        '
        Me.AX_ObchodniPripad1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_ObchodniPripad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_ObchodniPripad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_ObchodniPripad1.Format = Core.AX_ObchodniPripad.AXFormat.CisloNazev
        Me.AX_ObchodniPripad1.IDKontakt = -1
        Me.AX_ObchodniPripad1.IDPripad = -1
        Me.AX_ObchodniPripad1.IsReadOnly = False
        Me.AX_ObchodniPripad1.Location = New System.Drawing.Point(6, 182)
        Me.AX_ObchodniPripad1.Name = "AX_ObchodniPripad1"
        Me.AX_ObchodniPripad1.Size = New System.Drawing.Size(372, 22)
        Me.AX_ObchodniPripad1.TabIndex = 315
        Me.AX_ObchodniPripad1.View_AddButton = True
        Me.AX_ObchodniPripad1.View_ClearButton = True
        Me.AX_ObchodniPripad1.View_EditButton = True
        Me.AX_ObchodniPripad1.View_GetButton = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(628, 576)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 280
        Me.BtnOK.Tag = "<LS:3#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(712, 576)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 279
        Me.BtnStorno.Tag = "<LS:4#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'UltraTabControl6
        '
        Me.UltraTabControl6.BackColorInternal = System.Drawing.Color.FromArgb(100, 100, 100)
        Me.UltraTabControl6.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.UltraTabControl6.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl6.ImageSize = New System.Drawing.Size(7, 11)
        Me.UltraTabControl6.Location = New System.Drawing.Point(8, 8)
        Me.UltraTabControl6.Name = "UltraTabControl6"
        Me.UltraTabControl6.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.UltraTabControl6.ShowButtonSeparators = True
        Me.UltraTabControl6.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl6.Size = New System.Drawing.Size(372, 168)
        Me.UltraTabControl6.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl6.TabButtonStyle = CType(8, Infragistics.Win.UIElementButtonStyle)
        Me.UltraTabControl6.TabIndex = 309
        Me.UltraTabControl6.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "Nabídka"
        Me.UltraTabControl6.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl6.Tag = "<LS:5#>"
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(370, 149)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.BackColorInternal = System.Drawing.Color.FromArgb(100, 100, 100)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(7, 11)
        Me.UltraTabControl1.Location = New System.Drawing.Point(5, 210)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.ShowButtonSeparators = True
        Me.UltraTabControl1.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.Size = New System.Drawing.Size(778, 332)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabButtonStyle = CType(8, Infragistics.Win.UIElementButtonStyle)
        Me.UltraTabControl1.TabIndex = 310
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = " Položky nabídky :"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl1.Tag = "<LS:7#>"
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(776, 313)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.BackColorInternal = System.Drawing.Color.FromArgb(100, 100, 100)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.ImageSize = New System.Drawing.Size(7, 11)
        Me.UltraTabControl2.Location = New System.Drawing.Point(387, 8)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.ShowButtonSeparators = True
        Me.UltraTabControl2.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.Size = New System.Drawing.Size(398, 168)
        Me.UltraTabControl2.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabButtonStyle = CType(8, Infragistics.Win.UIElementButtonStyle)
        Me.UltraTabControl2.TabIndex = 311
        Me.UltraTabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = " Dodavatel :"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.UltraTabControl2.Tag = "<LS:6#>"
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(396, 149)
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnPrint.Location = New System.Drawing.Point(542, 576)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(80, 28)
        Me.BtnPrint.TabIndex = 312
        Me.BtnPrint.Tag = "<LS:2#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'Nabidka_Fill_Panel
        '
        Me.Nabidka_Fill_Panel.Controls.Add(Me.txt_CisloDodavatele)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.BtnPrint)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.UltraTabControl6)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Nabidka_Fill_Panel.Controls.Add(Me.AX_ObchodniPripad1)
        Me.Nabidka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Nabidka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Nabidka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Nabidka_Fill_Panel.Name = "Nabidka_Fill_Panel"
        Me.Nabidka_Fill_Panel.Size = New System.Drawing.Size(800, 611)
        Me.Nabidka_Fill_Panel.TabIndex = 0
        '
        'txt_CisloDodavatele
        '
        Me.txt_CisloDodavatele.Location = New System.Drawing.Point(525, 182)
        Me.txt_CisloDodavatele.Name = "txt_CisloDodavatele"
        Me.txt_CisloDodavatele.Size = New System.Drawing.Size(259, 21)
        Me.txt_CisloDodavatele.TabIndex = 317
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(388, 187)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(142, 12)
        Me.UltraLabel1.TabIndex = 316
        Me.UltraLabel1.Tag = "<LS:14#>"
        Me.UltraLabel1.Text = "Číslo nabídky dodavatele :"
        '
        'Nabidka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 611)
        Me.Controls.Add(Me.Nabidka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Nabidka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:15#>"
        Me.Text = "Nabídka dodavatele"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7_Fill_Panel.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraTabControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl6.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.Nabidka_Fill_Panel.ResumeLayout(False)
        Me.Nabidka_Fill_Panel.PerformLayout()
        CType(Me.txt_CisloDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
