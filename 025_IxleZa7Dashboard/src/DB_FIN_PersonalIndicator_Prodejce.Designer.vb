<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_FIN_PersonalIndicator_Prodejce
    Inherits IDashboardPane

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblPracovniDny = New Ixleza.Controls.ILabel()
        Me.lblPracovniDnyPryc = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.lblObratProdejce = New Ixleza.Controls.ILabel()
        Me.lblObratProdejcePredpoklad = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.lblObratFirma = New Ixleza.Controls.ILabel()
        Me.lblObratFirmaPredpoklad = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ILabel7 = New Ixleza.Controls.ILabel()
        Me.lblObratFirmaDen = New Ixleza.Controls.ILabel()
        Me.lblObratFirmaPredpokladDen = New Ixleza.Controls.ILabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.lblObratProdejceDen = New Ixleza.Controls.ILabel()
        Me.lblObratProdejcePredpokladDen = New Ixleza.Controls.ILabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ILabel13 = New Ixleza.Controls.ILabel()
        Me.ILabel14 = New Ixleza.Controls.ILabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPracovniDny
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 16.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblPracovniDny.Appearance = Appearance1
        Me.lblPracovniDny.AutoSize = True
        Me.lblPracovniDny.AutoTranslate = False
        Me.lblPracovniDny.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPracovniDny.Location = New System.Drawing.Point(630, 5)
        Me.lblPracovniDny.Name = "lblPracovniDny"
        Me.lblPracovniDny.Padding = New System.Drawing.Size(10, 0)
        Me.lblPracovniDny.Size = New System.Drawing.Size(103, 31)
        Me.lblPracovniDny.TabIndex = 2
        Me.lblPracovniDny.Text = "ILabel2"
        '
        'lblPracovniDnyPryc
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.SizeInPoints = 16.0!
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblPracovniDnyPryc.Appearance = Appearance8
        Me.lblPracovniDnyPryc.AutoSize = True
        Me.lblPracovniDnyPryc.AutoTranslate = False
        Me.lblPracovniDnyPryc.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPracovniDnyPryc.Location = New System.Drawing.Point(491, 5)
        Me.lblPracovniDnyPryc.Name = "lblPracovniDnyPryc"
        Me.lblPracovniDnyPryc.Padding = New System.Drawing.Size(10, 0)
        Me.lblPracovniDnyPryc.Size = New System.Drawing.Size(103, 31)
        Me.lblPracovniDnyPryc.TabIndex = 5
        Me.lblPracovniDnyPryc.Text = "ILabel2"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.lblPracovniDnyPryc)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.lblPracovniDny)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(738, 41)
        Me.Panel1.TabIndex = 8
        '
        'ILabel1
        '
        Appearance9.FontData.SizeInPoints = 14.0!
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance9
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(5, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(486, 31)
        Me.ILabel1.TabIndex = 6
        Me.ILabel1.Text = "Pracovní den"
        '
        'ILabel2
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.FontData.SizeInPoints = 14.0!
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance10
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel2.Location = New System.Drawing.Point(594, 5)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(10, 0)
        Me.ILabel2.Size = New System.Drawing.Size(36, 31)
        Me.ILabel2.TabIndex = 7
        Me.ILabel2.Text = "z"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(738, 1)
        Me.Panel2.TabIndex = 9
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ILabel4)
        Me.Panel4.Controls.Add(Me.ILabel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(5, 47)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(738, 35)
        Me.Panel4.TabIndex = 10
        '
        'ILabel4
        '
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.SizeInPoints = 13.0!
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance2
        Me.ILabel4.AutoTranslate = False
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel4.Location = New System.Drawing.Point(355, 0)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Padding = New System.Drawing.Size(10, 0)
        Me.ILabel4.Size = New System.Drawing.Size(207, 35)
        Me.ILabel4.TabIndex = 5
        Me.ILabel4.Text = "Aktuálně"
        '
        'ILabel6
        '
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.SizeInPoints = 13.0!
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance3
        Me.ILabel6.AutoTranslate = False
        Me.ILabel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel6.Location = New System.Drawing.Point(562, 0)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Padding = New System.Drawing.Size(10, 0)
        Me.ILabel6.Size = New System.Drawing.Size(176, 35)
        Me.ILabel6.TabIndex = 2
        Me.ILabel6.Text = "Předpoklad"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ILabel5)
        Me.Panel6.Controls.Add(Me.lblObratProdejce)
        Me.Panel6.Controls.Add(Me.lblObratProdejcePredpoklad)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(5, 82)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(738, 32)
        Me.Panel6.TabIndex = 12
        '
        'ILabel5
        '
        Appearance4.FontData.SizeInPoints = 13.0!
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance4
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel5.Location = New System.Drawing.Point(0, 0)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(355, 32)
        Me.ILabel5.TabIndex = 6
        Me.ILabel5.Text = "Aktuální měsíc - osobní"
        '
        'lblObratProdejce
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.SizeInPoints = 13.0!
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblObratProdejce.Appearance = Appearance5
        Me.lblObratProdejce.AutoTranslate = False
        Me.lblObratProdejce.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratProdejce.Location = New System.Drawing.Point(355, 0)
        Me.lblObratProdejce.Name = "lblObratProdejce"
        Me.lblObratProdejce.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratProdejce.Size = New System.Drawing.Size(207, 32)
        Me.lblObratProdejce.TabIndex = 5
        Me.lblObratProdejce.Text = "0 Kč"
        '
        'lblObratProdejcePredpoklad
        '
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.SizeInPoints = 13.0!
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblObratProdejcePredpoklad.Appearance = Appearance6
        Me.lblObratProdejcePredpoklad.AutoTranslate = False
        Me.lblObratProdejcePredpoklad.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratProdejcePredpoklad.Location = New System.Drawing.Point(562, 0)
        Me.lblObratProdejcePredpoklad.Name = "lblObratProdejcePredpoklad"
        Me.lblObratProdejcePredpoklad.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratProdejcePredpoklad.Size = New System.Drawing.Size(176, 32)
        Me.lblObratProdejcePredpoklad.TabIndex = 2
        Me.lblObratProdejcePredpoklad.Text = "0 Kč"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ILabel3)
        Me.Panel3.Controls.Add(Me.lblObratFirma)
        Me.Panel3.Controls.Add(Me.lblObratFirmaPredpoklad)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(5, 114)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(738, 32)
        Me.Panel3.TabIndex = 13
        '
        'ILabel3
        '
        Appearance11.FontData.SizeInPoints = 13.0!
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance11
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel3.Location = New System.Drawing.Point(0, 0)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(355, 32)
        Me.ILabel3.TabIndex = 6
        Me.ILabel3.Text = "Akzuální měsíc - za firmu"
        '
        'lblObratFirma
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.SizeInPoints = 13.0!
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblObratFirma.Appearance = Appearance12
        Me.lblObratFirma.AutoTranslate = False
        Me.lblObratFirma.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratFirma.Location = New System.Drawing.Point(355, 0)
        Me.lblObratFirma.Name = "lblObratFirma"
        Me.lblObratFirma.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratFirma.Size = New System.Drawing.Size(207, 32)
        Me.lblObratFirma.TabIndex = 5
        Me.lblObratFirma.Text = "0 Kč"
        '
        'lblObratFirmaPredpoklad
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.SizeInPoints = 13.0!
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblObratFirmaPredpoklad.Appearance = Appearance13
        Me.lblObratFirmaPredpoklad.AutoTranslate = False
        Me.lblObratFirmaPredpoklad.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratFirmaPredpoklad.Location = New System.Drawing.Point(562, 0)
        Me.lblObratFirmaPredpoklad.Name = "lblObratFirmaPredpoklad"
        Me.lblObratFirmaPredpoklad.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratFirmaPredpoklad.Size = New System.Drawing.Size(176, 32)
        Me.lblObratFirmaPredpoklad.TabIndex = 2
        Me.lblObratFirmaPredpoklad.Text = "0 Kč"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ILabel7)
        Me.Panel5.Controls.Add(Me.lblObratFirmaDen)
        Me.Panel5.Controls.Add(Me.lblObratFirmaPredpokladDen)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(5, 213)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(738, 32)
        Me.Panel5.TabIndex = 16
        '
        'ILabel7
        '
        Appearance14.FontData.SizeInPoints = 13.0!
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance14
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel7.Location = New System.Drawing.Point(0, 0)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(355, 32)
        Me.ILabel7.TabIndex = 6
        Me.ILabel7.Text = "Dnes - za firmu"
        '
        'lblObratFirmaDen
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.SizeInPoints = 13.0!
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblObratFirmaDen.Appearance = Appearance15
        Me.lblObratFirmaDen.AutoTranslate = False
        Me.lblObratFirmaDen.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratFirmaDen.Location = New System.Drawing.Point(355, 0)
        Me.lblObratFirmaDen.Name = "lblObratFirmaDen"
        Me.lblObratFirmaDen.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratFirmaDen.Size = New System.Drawing.Size(207, 32)
        Me.lblObratFirmaDen.TabIndex = 5
        Me.lblObratFirmaDen.Text = "0 Kč"
        '
        'lblObratFirmaPredpokladDen
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 13.0!
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblObratFirmaPredpokladDen.Appearance = Appearance7
        Me.lblObratFirmaPredpokladDen.AutoTranslate = False
        Me.lblObratFirmaPredpokladDen.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratFirmaPredpokladDen.Location = New System.Drawing.Point(562, 0)
        Me.lblObratFirmaPredpokladDen.Name = "lblObratFirmaPredpokladDen"
        Me.lblObratFirmaPredpokladDen.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratFirmaPredpokladDen.Size = New System.Drawing.Size(176, 32)
        Me.lblObratFirmaPredpokladDen.TabIndex = 2
        Me.lblObratFirmaPredpokladDen.Text = "0 Kč"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ILabel10)
        Me.Panel7.Controls.Add(Me.lblObratProdejceDen)
        Me.Panel7.Controls.Add(Me.lblObratProdejcePredpokladDen)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(5, 181)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(738, 32)
        Me.Panel7.TabIndex = 15
        '
        'ILabel10
        '
        Appearance16.FontData.SizeInPoints = 13.0!
        Appearance16.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance16
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel10.Location = New System.Drawing.Point(0, 0)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(355, 32)
        Me.ILabel10.TabIndex = 6
        Me.ILabel10.Text = "Dnes - osobní"
        '
        'lblObratProdejceDen
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.SizeInPoints = 13.0!
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblObratProdejceDen.Appearance = Appearance17
        Me.lblObratProdejceDen.AutoTranslate = False
        Me.lblObratProdejceDen.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratProdejceDen.Location = New System.Drawing.Point(355, 0)
        Me.lblObratProdejceDen.Name = "lblObratProdejceDen"
        Me.lblObratProdejceDen.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratProdejceDen.Size = New System.Drawing.Size(207, 32)
        Me.lblObratProdejceDen.TabIndex = 5
        Me.lblObratProdejceDen.Text = "0 Kč"
        '
        'lblObratProdejcePredpokladDen
        '
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.SizeInPoints = 13.0!
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblObratProdejcePredpokladDen.Appearance = Appearance18
        Me.lblObratProdejcePredpokladDen.AutoTranslate = False
        Me.lblObratProdejcePredpokladDen.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblObratProdejcePredpokladDen.Location = New System.Drawing.Point(562, 0)
        Me.lblObratProdejcePredpokladDen.Name = "lblObratProdejcePredpokladDen"
        Me.lblObratProdejcePredpokladDen.Padding = New System.Drawing.Size(10, 0)
        Me.lblObratProdejcePredpokladDen.Size = New System.Drawing.Size(176, 32)
        Me.lblObratProdejcePredpokladDen.TabIndex = 2
        Me.lblObratProdejcePredpokladDen.Text = "0 Kč"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.ILabel13)
        Me.Panel8.Controls.Add(Me.ILabel14)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(5, 146)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(738, 35)
        Me.Panel8.TabIndex = 14
        '
        'ILabel13
        '
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.FontData.SizeInPoints = 13.0!
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel13.Appearance = Appearance19
        Me.ILabel13.AutoTranslate = False
        Me.ILabel13.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel13.Location = New System.Drawing.Point(355, 0)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Padding = New System.Drawing.Size(10, 0)
        Me.ILabel13.Size = New System.Drawing.Size(207, 35)
        Me.ILabel13.TabIndex = 5
        Me.ILabel13.Text = "Aktuálně"
        '
        'ILabel14
        '
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.FontData.SizeInPoints = 13.0!
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel14.Appearance = Appearance20
        Me.ILabel14.AutoTranslate = False
        Me.ILabel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel14.Location = New System.Drawing.Point(562, 0)
        Me.ILabel14.Name = "ILabel14"
        Me.ILabel14.Padding = New System.Drawing.Size(10, 0)
        Me.ILabel14.Size = New System.Drawing.Size(176, 35)
        Me.ILabel14.TabIndex = 2
        Me.ILabel14.Text = "Předpoklad"
        '
        'DB_FIN_PersonalIndicator_Prodejce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DB_FIN_PersonalIndicator_Prodejce"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Size = New System.Drawing.Size(748, 383)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPracovniDny As Ixleza.Controls.ILabel
    Friend WithEvents lblPracovniDnyPryc As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblObratProdejce As Ixleza.Controls.ILabel
    Friend WithEvents lblObratProdejcePredpoklad As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblObratFirma As Ixleza.Controls.ILabel
    Friend WithEvents lblObratFirmaPredpoklad As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents lblObratFirmaDen As Ixleza.Controls.ILabel
    Friend WithEvents lblObratFirmaPredpokladDen As Ixleza.Controls.ILabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblObratProdejceDen As Ixleza.Controls.ILabel
    Friend WithEvents lblObratProdejcePredpokladDen As Ixleza.Controls.ILabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ILabel13 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel14 As Ixleza.Controls.ILabel

End Class
