Partial Class ImportObjednavek
    Inherits Ixleza.Controls.IForm

    Friend WithEvents chkUzavritObjednavky As Ixleza.Controls.IStandardCheckBox

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Objednavka_Dodavatel_Pruvodce_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lstObjednavky As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.lstObjednavky = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.btnOK = New Ixleza.Controls.IStandardButton
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkUzavritObjednavky = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.AxCaption1 = New Core.AXCaption
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(728, 330)
        '
        'UltraLabel2
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(728, 20)
        Me.UltraLabel2.TabIndex = 310
        Me.UltraLabel2.Text = "Způsob vytvoření objednávky :"
        '
        'Label2
        '
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.Label2.Appearance = Appearance8
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(422, 88)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Vytvoření objednávky u dodavatele pomocí průvodce umožní do objednávky automatick" & _
            "y  zahrnout nedostatky skladových zásob dle nastavených minim a maxim, nevyřízen" & _
            "é objednávky odběratelů atd."
        '
        'Label1
        '
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.Label1.Appearance = Appearance11
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(422, 88)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Vytvoří prázdou objednávku u dodavatele, kde bude potřeba objednávané položky ruč" & _
            "ně vložit."
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(728, 330)
        '
        'UltraLabel1
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(728, 20)
        Me.UltraLabel1.TabIndex = 309
        Me.UltraLabel1.Text = "Výběr dodavatele :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 290)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(728, 40)
        Me.Panel1.TabIndex = 1
        '
        'Label5
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance4
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(207, 20)
        Me.Label5.TabIndex = 309
        Me.Label5.Text = "Měna nákupního ceníku dodavatele :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(200, 100)
        '
        'UltraLabel4
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel4.Appearance = Appearance10
        Me.UltraLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(54, 145)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(277, 61)
        Me.UltraLabel4.TabIndex = 311
        Me.UltraLabel4.Text = "V případě nedostatku skladové zásoby zohlední, zda není dostatečné množství na kar" & _
            "tách jiných dodavatelů ve skupině."
        '
        'UltraLabel3
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(728, 20)
        Me.UltraLabel3.TabIndex = 310
        Me.UltraLabel3.Text = "Zohlednění skladových zásob :"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(200, 100)
        '
        'UltraLabel5
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance9
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(728, 20)
        Me.UltraLabel5.TabIndex = 311
        Me.UltraLabel5.Text = "Zohlednění objednávek odběratelů :"
        '
        'Label4
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Appearance = Appearance6
        Me.Label4.Location = New System.Drawing.Point(61, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(334, 119)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Do objednávky u dodavatele budou zahrnuty všechny nevyřízené položky objednávek od" & _
            "běratelů, včetně těch, které již u dodavatele byly objednány."
        '
        'Label3
        '
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Appearance = Appearance2
        Me.Label3.Location = New System.Drawing.Point(61, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(334, 52)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Do objednávky u dodavatele budou zahrnuty jen ty položky z objednávek odběratelů, " & _
            "které ještě u dodavatele objednány nebyly."
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(728, 330)
        '
        'UltraLabel9
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance3
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(728, 20)
        Me.UltraLabel9.TabIndex = 315
        Me.UltraLabel9.Text = "Zohlednění nenaskladněných faktur a dodacích listů :"
        '
        'lstObjednavky
        '
        Me.lstObjednavky.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstObjednavky.CheckBoxes = True
        Me.lstObjednavky.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstObjednavky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstObjednavky.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstObjednavky.Location = New System.Drawing.Point(3, 23)
        Me.lstObjednavky.MultiSelect = False
        Me.lstObjednavky.Name = "lstObjednavky"
        Me.lstObjednavky.Size = New System.Drawing.Size(777, 354)
        Me.lstObjednavky.TabIndex = 313
        Me.lstObjednavky.UseCompatibleStateImageBehavior = False
        Me.lstObjednavky.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Číslo objednávky"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Datum zavedení"
        Me.ColumnHeader2.Width = 190
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Datum odeslání"
        Me.ColumnHeader3.Width = 190
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Počet položek"
        Me.ColumnHeader4.Width = 110
        '
        'UltraLabel6
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance14
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(777, 20)
        Me.UltraLabel6.TabIndex = 312
        Me.UltraLabel6.Tag = "<LS:1498#>"
        Me.UltraLabel6.Text = "Neuzavřené objednávek u tohoto dodavatele :"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(728, 330)
        '
        'UltraLabel8
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(728, 20)
        Me.UltraLabel8.TabIndex = 313
        Me.UltraLabel8.Text = "Vytváření objednávky..."
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(731, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 274
        Me.BtnCancel.Tag = "<LS:347#>"
        Me.BtnCancel.Text = "Storno"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnOK.Location = New System.Drawing.Point(653, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(72, 25)
        Me.btnOK.TabIndex = 273
        Me.btnOK.Tag = "<LS:346#>"
        Me.btnOK.Text = "OK"
        '
        'Objednavka_Dodavatel_Pruvodce_Fill_Panel
        '
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Controls.Add(Me.UltraGroupBox3)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Location = New System.Drawing.Point(0, 60)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Name = "Objednavka_Dodavatel_Pruvodce_Fill_Panel"
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Size = New System.Drawing.Size(813, 410)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox3
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox3.Appearance = Appearance12
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance15.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance15
        Me.UltraGroupBox3.ContentPadding.Top = 3
        Me.UltraGroupBox3.Controls.Add(Me.lstObjednavky)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(15, 15)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(783, 380)
        Me.UltraGroupBox3.TabIndex = 415
        Me.UltraGroupBox3.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkUzavritObjednavky)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.btnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 470)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(813, 44)
        Me.Panel6.TabIndex = 432
        '
        'chkUzavritObjednavky
        '
        Me.chkUzavritObjednavky.Checked = True
        Me.chkUzavritObjednavky.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUzavritObjednavky.Location = New System.Drawing.Point(18, 10)
        Me.chkUzavritObjednavky.Name = "chkUzavritObjednavky"
        Me.chkUzavritObjednavky.Size = New System.Drawing.Size(283, 25)
        Me.chkUzavritObjednavky.TabIndex = 275
        Me.chkUzavritObjednavky.Tag = "<LS:345#>"
        Me.chkUzavritObjednavky.Text = "Uzavřít objednávky"
        '
        'UltraLabel7
        '
        Appearance16.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance16.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance16
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(813, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Import neuzavřených objednávek do přejímacího protokolu"
        Me.AxCaption1.Description = "Nástroj umožňuje spočítat správnost dodávky na základě objednávek u tohoto dodava" & _
            "tele."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Document_Progress_Green
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(813, 60)
        Me.AxCaption1.TabIndex = 433
        '
        'ImportObjednavek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(813, 514)
        Me.Controls.Add(Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ImportObjednavek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:344#>"
        Me.Text = "Průvodce objednávkou u dodavatele"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
