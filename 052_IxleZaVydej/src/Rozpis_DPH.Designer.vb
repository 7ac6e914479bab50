Imports Infragistics.Win.UltraWinGrid


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rozpis_DPH
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rozpis_DPH))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me.CboZaokrouhlitTyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboZaokrouhlit = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label40 = New Ixleza.Controls.ILabel()
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.Label37 = New Ixleza.Controls.ILabel()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.nm_Castka_kUhrade = New Ixleza.Controls.ILabel()
        Me.nm_Castka_kUhrade_Cizi = New Ixleza.Controls.ILabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nm_Castka_Zaokrouhleni = New Ixleza.Controls.ILabel()
        Me.nm_Castka_Zaokrouhleni_Cizi = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.nm_Zaloha = New Ixleza.Controls.ILabel()
        Me.nm_Zaloha_Cizi = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.nm_Castka_sDPH = New Ixleza.Controls.ILabel()
        Me.nm_Castka_sDPH_Cizi = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.nm_Castka_Zaklad = New Ixleza.Controls.ILabel()
        Me.nm_Castka_Zaklad_Cizi = New Ixleza.Controls.ILabel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.LblMenaZakladni = New Ixleza.Controls.ILabel()
        Me.lblMenaCizi = New Ixleza.Controls.ILabel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.pnTypCeny = New System.Windows.Forms.Panel()
        Me.CboTypCeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.PnCiziMena = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.UltraLabel17 = New Ixleza.Controls.ILabel()
        Me.lblKurzUcto = New Ixleza.Controls.ILabel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.UltraLabel20 = New Ixleza.Controls.ILabel()
        Me.lblKurz = New Ixleza.Controls.ILabel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.lblCiziMenaDokladu = New Ixleza.Controls.ILabel()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.UltraLabel15 = New Ixleza.Controls.ILabel()
        Me.Grd = New Core.IxleZaGrid()
        Me.Panel12 = New System.Windows.Forms.Panel()
        CType(Me.CboZaokrouhlitTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZaokrouhlit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.pnTypCeny.SuspendLayout()
        CType(Me.CboTypCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.PnCiziMena.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboZaokrouhlitTyp
        '
        Appearance1.BackColorDisabled = System.Drawing.Color.White
        Appearance1.FontData.Name = "Webdings"
        Appearance1.TextHAlignAsString = "Right"
        Me.CboZaokrouhlitTyp.Appearance = Appearance1
        Me.CboZaokrouhlitTyp.AutoSize = False
        Me.CboZaokrouhlitTyp.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.ForeColor = System.Drawing.Color.DarkGray
        Me.CboZaokrouhlitTyp.ButtonAppearance = Appearance12
        Me.CboZaokrouhlitTyp.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CboZaokrouhlitTyp.Dock = System.Windows.Forms.DockStyle.Right
        Me.CboZaokrouhlitTyp.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZaokrouhlitTyp.Location = New System.Drawing.Point(116, 0)
        Me.CboZaokrouhlitTyp.Name = "CboZaokrouhlitTyp"
        Me.CboZaokrouhlitTyp.Size = New System.Drawing.Size(40, 16)
        Me.CboZaokrouhlitTyp.TabIndex = 319
        Me.CboZaokrouhlitTyp.TabStop = False
        Me.CboZaokrouhlitTyp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboZaokrouhlit
        '
        Appearance23.BackColorDisabled = System.Drawing.Color.White
        Appearance23.FontData.Name = "Tahoma"
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance23.TextHAlignAsString = "Right"
        Me.CboZaokrouhlit.Appearance = Appearance23
        Me.CboZaokrouhlit.AutoSize = False
        Me.CboZaokrouhlit.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.ForeColor = System.Drawing.Color.DarkGray
        Me.CboZaokrouhlit.ButtonAppearance = Appearance34
        Me.CboZaokrouhlit.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CboZaokrouhlit.Dock = System.Windows.Forms.DockStyle.Right
        Me.CboZaokrouhlit.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboZaokrouhlit.Location = New System.Drawing.Point(76, 0)
        Me.CboZaokrouhlit.Name = "CboZaokrouhlit"
        Me.CboZaokrouhlit.Size = New System.Drawing.Size(40, 16)
        Me.CboZaokrouhlit.TabIndex = 318
        Me.CboZaokrouhlit.TabStop = False
        Me.CboZaokrouhlit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label40
        '
        Appearance35.FontData.Name = "Tahoma"
        Appearance35.TextHAlignAsString = "Right"
        Me.Label40.Appearance = Appearance35
        Me.Label40.AutoTranslate = True
        Me.Label40.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(156, 16)
        Me.Label40.TabIndex = 311
        Me.Label40.Tag = ""
        Me.Label40.Text = "Celkem k úhradě:"
        '
        'Label14
        '
        Appearance36.FontData.Name = "Tahoma"
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance36
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(156, 16)
        Me.Label14.TabIndex = 312
        Me.Label14.Tag = ""
        Me.Label14.Text = "Celkem (s DPH):"
        '
        'Label37
        '
        Appearance37.FontData.Name = "Tahoma"
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.Label37.Appearance = Appearance37
        Me.Label37.AutoTranslate = True
        Me.Label37.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(156, 16)
        Me.Label37.TabIndex = 310
        Me.Label37.Tag = ""
        Me.Label37.Text = "Přijaté zálohy:"
        '
        'Label20
        '
        Appearance38.FontData.Name = "Tahoma"
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.Label20.Appearance = Appearance38
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(156, 16)
        Me.Label20.TabIndex = 309
        Me.Label20.Tag = ""
        Me.Label20.Text = "Celkem (bez DPH):"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel15)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(546, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel1.Size = New System.Drawing.Size(341, 263)
        Me.Panel1.TabIndex = 320
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label40)
        Me.Panel8.Controls.Add(Me.nm_Castka_kUhrade)
        Me.Panel8.Controls.Add(Me.nm_Castka_kUhrade_Cizi)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 91)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(336, 16)
        Me.Panel8.TabIndex = 326
        '
        'nm_Castka_kUhrade
        '
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.Name = "Tahoma"
        Appearance39.TextHAlignAsString = "Right"
        Me.nm_Castka_kUhrade.Appearance = Appearance39
        Me.nm_Castka_kUhrade.AutoTranslate = True
        Me.nm_Castka_kUhrade.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_kUhrade.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_kUhrade.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_kUhrade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_kUhrade.Location = New System.Drawing.Point(156, 0)
        Me.nm_Castka_kUhrade.Name = "nm_Castka_kUhrade"
        Me.nm_Castka_kUhrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_kUhrade.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_kUhrade.TabIndex = 319
        Me.nm_Castka_kUhrade.Tag = ""
        Me.nm_Castka_kUhrade.Text = "0.00"
        '
        'nm_Castka_kUhrade_Cizi
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.TextHAlignAsString = "Right"
        Me.nm_Castka_kUhrade_Cizi.Appearance = Appearance2
        Me.nm_Castka_kUhrade_Cizi.AutoTranslate = True
        Me.nm_Castka_kUhrade_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_kUhrade_Cizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_kUhrade_Cizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_kUhrade_Cizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_kUhrade_Cizi.Location = New System.Drawing.Point(246, 0)
        Me.nm_Castka_kUhrade_Cizi.Name = "nm_Castka_kUhrade_Cizi"
        Me.nm_Castka_kUhrade_Cizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_kUhrade_Cizi.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_kUhrade_Cizi.TabIndex = 320
        Me.nm_Castka_kUhrade_Cizi.Tag = ""
        Me.nm_Castka_kUhrade_Cizi.Text = "0.00"
        '
        'Panel7
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 83)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(336, 8)
        Me.Panel7.TabIndex = 325
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraLabel2)
        Me.Panel5.Controls.Add(Me.CboZaokrouhlit)
        Me.Panel5.Controls.Add(Me.CboZaokrouhlitTyp)
        Me.Panel5.Controls.Add(Me.nm_Castka_Zaokrouhleni)
        Me.Panel5.Controls.Add(Me.nm_Castka_Zaokrouhleni_Cizi)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 67)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(336, 16)
        Me.Panel5.TabIndex = 323
        '
        'UltraLabel2
        '
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(76, 16)
        Me.UltraLabel2.TabIndex = 321
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Zaokrouhlení:"
        '
        'nm_Castka_Zaokrouhleni
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.nm_Castka_Zaokrouhleni.Appearance = Appearance4
        Me.nm_Castka_Zaokrouhleni.AutoTranslate = True
        Me.nm_Castka_Zaokrouhleni.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_Zaokrouhleni.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_Zaokrouhleni.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_Zaokrouhleni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_Zaokrouhleni.Location = New System.Drawing.Point(156, 0)
        Me.nm_Castka_Zaokrouhleni.Name = "nm_Castka_Zaokrouhleni"
        Me.nm_Castka_Zaokrouhleni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_Zaokrouhleni.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_Zaokrouhleni.TabIndex = 322
        Me.nm_Castka_Zaokrouhleni.Tag = ""
        Me.nm_Castka_Zaokrouhleni.Text = "0.00"
        '
        'nm_Castka_Zaokrouhleni_Cizi
        '
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.nm_Castka_Zaokrouhleni_Cizi.Appearance = Appearance5
        Me.nm_Castka_Zaokrouhleni_Cizi.AutoTranslate = True
        Me.nm_Castka_Zaokrouhleni_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_Zaokrouhleni_Cizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_Zaokrouhleni_Cizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_Zaokrouhleni_Cizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_Zaokrouhleni_Cizi.Location = New System.Drawing.Point(246, 0)
        Me.nm_Castka_Zaokrouhleni_Cizi.Name = "nm_Castka_Zaokrouhleni_Cizi"
        Me.nm_Castka_Zaokrouhleni_Cizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_Zaokrouhleni_Cizi.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_Zaokrouhleni_Cizi.TabIndex = 323
        Me.nm_Castka_Zaokrouhleni_Cizi.Tag = ""
        Me.nm_Castka_Zaokrouhleni_Cizi.Text = "0.00"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.nm_Zaloha)
        Me.Panel4.Controls.Add(Me.nm_Zaloha_Cizi)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 51)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(336, 16)
        Me.Panel4.TabIndex = 322
        '
        'nm_Zaloha
        '
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.nm_Zaloha.Appearance = Appearance6
        Me.nm_Zaloha.AutoTranslate = True
        Me.nm_Zaloha.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zaloha.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Zaloha.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Zaloha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Zaloha.Location = New System.Drawing.Point(156, 0)
        Me.nm_Zaloha.Name = "nm_Zaloha"
        Me.nm_Zaloha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Zaloha.Size = New System.Drawing.Size(90, 16)
        Me.nm_Zaloha.TabIndex = 318
        Me.nm_Zaloha.Tag = ""
        Me.nm_Zaloha.Text = "0.00"
        '
        'nm_Zaloha_Cizi
        '
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.nm_Zaloha_Cizi.Appearance = Appearance7
        Me.nm_Zaloha_Cizi.AutoTranslate = True
        Me.nm_Zaloha_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zaloha_Cizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Zaloha_Cizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Zaloha_Cizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Zaloha_Cizi.Location = New System.Drawing.Point(246, 0)
        Me.nm_Zaloha_Cizi.Name = "nm_Zaloha_Cizi"
        Me.nm_Zaloha_Cizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Zaloha_Cizi.Size = New System.Drawing.Size(90, 16)
        Me.nm_Zaloha_Cizi.TabIndex = 319
        Me.nm_Zaloha_Cizi.Tag = ""
        Me.nm_Zaloha_Cizi.Text = "0.00"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.nm_Castka_sDPH)
        Me.Panel3.Controls.Add(Me.nm_Castka_sDPH_Cizi)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(336, 16)
        Me.Panel3.TabIndex = 321
        '
        'nm_Castka_sDPH
        '
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.nm_Castka_sDPH.Appearance = Appearance8
        Me.nm_Castka_sDPH.AutoTranslate = True
        Me.nm_Castka_sDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_sDPH.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_sDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_sDPH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_sDPH.Location = New System.Drawing.Point(156, 0)
        Me.nm_Castka_sDPH.Name = "nm_Castka_sDPH"
        Me.nm_Castka_sDPH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_sDPH.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_sDPH.TabIndex = 317
        Me.nm_Castka_sDPH.Tag = ""
        Me.nm_Castka_sDPH.Text = "0.00"
        '
        'nm_Castka_sDPH_Cizi
        '
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.nm_Castka_sDPH_Cizi.Appearance = Appearance9
        Me.nm_Castka_sDPH_Cizi.AutoTranslate = True
        Me.nm_Castka_sDPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_sDPH_Cizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_sDPH_Cizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_sDPH_Cizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_sDPH_Cizi.Location = New System.Drawing.Point(246, 0)
        Me.nm_Castka_sDPH_Cizi.Name = "nm_Castka_sDPH_Cizi"
        Me.nm_Castka_sDPH_Cizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_sDPH_Cizi.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_sDPH_Cizi.TabIndex = 318
        Me.nm_Castka_sDPH_Cizi.Tag = ""
        Me.nm_Castka_sDPH_Cizi.Text = "0.00"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.nm_Castka_Zaklad)
        Me.Panel2.Controls.Add(Me.nm_Castka_Zaklad_Cizi)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 16)
        Me.Panel2.TabIndex = 320
        '
        'nm_Castka_Zaklad
        '
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.nm_Castka_Zaklad.Appearance = Appearance10
        Me.nm_Castka_Zaklad.AutoTranslate = True
        Me.nm_Castka_Zaklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_Zaklad.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_Zaklad.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_Zaklad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_Zaklad.Location = New System.Drawing.Point(156, 0)
        Me.nm_Castka_Zaklad.Name = "nm_Castka_Zaklad"
        Me.nm_Castka_Zaklad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_Zaklad.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_Zaklad.TabIndex = 316
        Me.nm_Castka_Zaklad.Tag = ""
        Me.nm_Castka_Zaklad.Text = "0.00"
        '
        'nm_Castka_Zaklad_Cizi
        '
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.nm_Castka_Zaklad_Cizi.Appearance = Appearance11
        Me.nm_Castka_Zaklad_Cizi.AutoTranslate = True
        Me.nm_Castka_Zaklad_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Castka_Zaklad_Cizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.nm_Castka_Zaklad_Cizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.nm_Castka_Zaklad_Cizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nm_Castka_Zaklad_Cizi.Location = New System.Drawing.Point(246, 0)
        Me.nm_Castka_Zaklad_Cizi.Name = "nm_Castka_Zaklad_Cizi"
        Me.nm_Castka_Zaklad_Cizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nm_Castka_Zaklad_Cizi.Size = New System.Drawing.Size(90, 16)
        Me.nm_Castka_Zaklad_Cizi.TabIndex = 317
        Me.nm_Castka_Zaklad_Cizi.Tag = ""
        Me.nm_Castka_Zaklad_Cizi.Text = "0.00"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.LblMenaZakladni)
        Me.Panel15.Controls.Add(Me.lblMenaCizi)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(336, 16)
        Me.Panel15.TabIndex = 327
        '
        'LblMenaZakladni
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblMenaZakladni.Appearance = Appearance13
        Me.LblMenaZakladni.AutoTranslate = True
        Me.LblMenaZakladni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMenaZakladni.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMenaZakladni.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblMenaZakladni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMenaZakladni.Location = New System.Drawing.Point(156, 0)
        Me.LblMenaZakladni.Name = "LblMenaZakladni"
        Me.LblMenaZakladni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMenaZakladni.Size = New System.Drawing.Size(90, 16)
        Me.LblMenaZakladni.TabIndex = 319
        Me.LblMenaZakladni.Text = "---"
        '
        'lblMenaCizi
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMenaCizi.Appearance = Appearance14
        Me.lblMenaCizi.AutoTranslate = True
        Me.lblMenaCizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaCizi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMenaCizi.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMenaCizi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMenaCizi.Location = New System.Drawing.Point(246, 0)
        Me.lblMenaCizi.Name = "lblMenaCizi"
        Me.lblMenaCizi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMenaCizi.Size = New System.Drawing.Size(90, 16)
        Me.lblMenaCizi.TabIndex = 318
        Me.lblMenaCizi.Text = "---"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(2, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1, 257)
        Me.Panel9.TabIndex = 328
        '
        'pnTypCeny
        '
        Me.pnTypCeny.BackColor = System.Drawing.Color.White
        Me.pnTypCeny.Controls.Add(Me.CboTypCeny)
        Me.pnTypCeny.Controls.Add(Me.Label2)
        Me.pnTypCeny.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTypCeny.Location = New System.Drawing.Point(0, 0)
        Me.pnTypCeny.Name = "pnTypCeny"
        Me.pnTypCeny.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pnTypCeny.Size = New System.Drawing.Size(330, 26)
        Me.pnTypCeny.TabIndex = 327
        '
        'CboTypCeny
        '
        Appearance15.FontData.Name = "Tahoma"
        Me.CboTypCeny.Appearance = Appearance15
        Me.CboTypCeny.AutoSize = False
        Me.CboTypCeny.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.CboTypCeny.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CboTypCeny.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.CboTypCeny.Dock = System.Windows.Forms.DockStyle.Left
        Me.CboTypCeny.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTypCeny.Location = New System.Drawing.Point(58, 4)
        Me.CboTypCeny.Name = "CboTypCeny"
        Me.CboTypCeny.Size = New System.Drawing.Size(264, 18)
        Me.CboTypCeny.TabIndex = 319
        Me.CboTypCeny.TabStop = False
        '
        'Label2
        '
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance16
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(53, 18)
        Me.Label2.TabIndex = 311
        Me.Label2.Tag = ""
        Me.Label2.Text = "Typ ceny:"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.UltraLabel1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(330, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(10, 263)
        Me.Panel6.TabIndex = 322
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(2, 263)
        Me.UltraLabel1.TabIndex = 337
        '
        'PnCiziMena
        '
        Me.PnCiziMena.BackColor = System.Drawing.Color.White
        Me.PnCiziMena.Controls.Add(Me.Panel16)
        Me.PnCiziMena.Controls.Add(Me.Panel17)
        Me.PnCiziMena.Controls.Add(Me.Panel10)
        Me.PnCiziMena.Controls.Add(Me.UltraButton1)
        Me.PnCiziMena.Controls.Add(Me.Panel11)
        Me.PnCiziMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnCiziMena.Location = New System.Drawing.Point(340, 0)
        Me.PnCiziMena.Name = "PnCiziMena"
        Me.PnCiziMena.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PnCiziMena.Size = New System.Drawing.Size(206, 263)
        Me.PnCiziMena.TabIndex = 337
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.UltraLabel17)
        Me.Panel16.Controls.Add(Me.lblKurzUcto)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(3, 35)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(201, 16)
        Me.Panel16.TabIndex = 341
        '
        'UltraLabel17
        '
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance17
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(111, 16)
        Me.UltraLabel17.TabIndex = 312
        Me.UltraLabel17.Tag = ""
        Me.UltraLabel17.Text = "Kurz pro DPH:"
        '
        'lblKurzUcto
        '
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKurzUcto.Appearance = Appearance18
        Me.lblKurzUcto.AutoTranslate = True
        Me.lblKurzUcto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurzUcto.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKurzUcto.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblKurzUcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKurzUcto.Location = New System.Drawing.Point(111, 0)
        Me.lblKurzUcto.Name = "lblKurzUcto"
        Me.lblKurzUcto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKurzUcto.Size = New System.Drawing.Size(90, 16)
        Me.lblKurzUcto.TabIndex = 318
        Me.lblKurzUcto.Tag = ""
        Me.lblKurzUcto.Text = "0.00"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.UltraLabel20)
        Me.Panel17.Controls.Add(Me.lblKurz)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(3, 19)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(201, 16)
        Me.Panel17.TabIndex = 340
        '
        'UltraLabel20
        '
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance19
        Me.UltraLabel20.AutoTranslate = True
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel20.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel20.Size = New System.Drawing.Size(111, 16)
        Me.UltraLabel20.TabIndex = 309
        Me.UltraLabel20.Tag = ""
        Me.UltraLabel20.Text = "Kurz:"
        '
        'lblKurz
        '
        Appearance20.FontData.Name = "Tahoma"
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblKurz.Appearance = Appearance20
        Me.lblKurz.AutoTranslate = True
        Me.lblKurz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurz.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKurz.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblKurz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKurz.Location = New System.Drawing.Point(111, 0)
        Me.lblKurz.Name = "lblKurz"
        Me.lblKurz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKurz.Size = New System.Drawing.Size(90, 16)
        Me.lblKurz.TabIndex = 317
        Me.lblKurz.Tag = ""
        Me.lblKurz.Text = "0.00"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.UltraLabel5)
        Me.Panel10.Controls.Add(Me.lblCiziMenaDokladu)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(201, 16)
        Me.Panel10.TabIndex = 339
        '
        'UltraLabel5
        '
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(111, 16)
        Me.UltraLabel5.TabIndex = 319
        Me.UltraLabel5.Text = "Zahraniční měna:"
        '
        'lblCiziMenaDokladu
        '
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblCiziMenaDokladu.Appearance = Appearance22
        Me.lblCiziMenaDokladu.AutoTranslate = True
        Me.lblCiziMenaDokladu.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCiziMenaDokladu.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCiziMenaDokladu.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCiziMenaDokladu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCiziMenaDokladu.Location = New System.Drawing.Point(111, 0)
        Me.lblCiziMenaDokladu.Name = "lblCiziMenaDokladu"
        Me.lblCiziMenaDokladu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCiziMenaDokladu.Size = New System.Drawing.Size(90, 16)
        Me.lblCiziMenaDokladu.TabIndex = 318
        Me.lblCiziMenaDokladu.Text = "---"
        '
        'UltraButton1
        '
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton1.Location = New System.Drawing.Point(116, 54)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(84, 23)
        Me.UltraButton1.TabIndex = 338
        Me.UltraButton1.Text = "Změnit"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(2, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1, 257)
        Me.Panel11.TabIndex = 342
        '
        'UltraLabel15
        '
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance24
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel15.Location = New System.Drawing.Point(263, 0)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel15.Size = New System.Drawing.Size(90, 16)
        Me.UltraLabel15.TabIndex = 317
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "0.00"
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 10000
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance25
        Me.Grd.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = CType(0, Infragistics.Win.UltraWinGrid.AllowMultiCellOperation)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowMoving)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.BorderStyleCell = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleRow = CType(16, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = CType(2, Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode)
        Appearance26.BackColor = System.Drawing.Color.Gainsboro
        Appearance26.BorderColor = System.Drawing.Color.Gainsboro
        Appearance26.BorderColor2 = System.Drawing.Color.Transparent
        Appearance26.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "False"
        Appearance26.FontData.ItalicAsString = "False"
        Appearance26.FontData.Name = "Tahoma"
        Appearance26.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.Grd.DisplayLayout.Override.HeaderStyle = CType(4, Infragistics.Win.HeaderStyle)
        Appearance27.BackColor = System.Drawing.Color.Azure
        Appearance27.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance27.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance27.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance27.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance27.BorderColor2 = System.Drawing.Color.Transparent
        Appearance27.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BorderColor = System.Drawing.Color.White
        Appearance28.BorderColor2 = System.Drawing.Color.Transparent
        Appearance28.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance29.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance29
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = CType(1, Infragistics.Win.HeaderStyle)
        Me.Grd.DisplayLayout.Override.RowSizing = CType(4, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance30.BackColor = System.Drawing.Color.LightCyan
        Appearance30.BackColor2 = System.Drawing.Color.LightBlue
        Appearance30.BackColorAlpha = CType(1, Infragistics.Win.Alpha)
        Appearance30.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance30.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance30.BorderColor2 = System.Drawing.Color.White
        Appearance30.BorderColor3DBase = System.Drawing.Color.White
        Appearance30.FontData.Name = "Tahoma"
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance33
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(5, 5)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = CType(1, Core.IxleZaGrid.ProgressIndicatorType)
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(325, 227)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 321
        Me.Grd.TabStop = False
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Controls.Add(Me.Grd)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 26)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.Panel12.Size = New System.Drawing.Size(330, 237)
        Me.Panel12.TabIndex = 338
        '
        'Rozpis_DPH
        '
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.pnTypCeny)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.PnCiziMena)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Rozpis_DPH"
        Me.Size = New System.Drawing.Size(887, 263)
        CType(Me.CboZaokrouhlitTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZaokrouhlit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.pnTypCeny.ResumeLayout(False)
        CType(Me.CboTypCeny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.PnCiziMena.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CboZaokrouhlitTyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboZaokrouhlit As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label40 As Ixleza.Controls.ILabel
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Public WithEvents Label37 As Ixleza.Controls.ILabel
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Protected WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents pnTypCeny As System.Windows.Forms.Panel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboTypCeny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents nm_Castka_Zaklad As Ixleza.Controls.ILabel
    Public WithEvents nm_Castka_kUhrade As Ixleza.Controls.ILabel
    Public WithEvents nm_Zaloha As Ixleza.Controls.ILabel
    Public WithEvents nm_Castka_sDPH As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents nm_Castka_Zaokrouhleni As Ixleza.Controls.ILabel
    Friend WithEvents PnCiziMena As System.Windows.Forms.Panel
    Public WithEvents nm_Castka_Zaklad_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Public WithEvents lblMenaCizi As Ixleza.Controls.ILabel
    Public WithEvents nm_Castka_Zaokrouhleni_Cizi As Ixleza.Controls.ILabel
    Public WithEvents nm_Zaloha_Cizi As Ixleza.Controls.ILabel
    Public WithEvents nm_Castka_sDPH_Cizi As Ixleza.Controls.ILabel
    Public WithEvents nm_Castka_kUhrade_Cizi As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents lblCiziMenaDokladu As Ixleza.Controls.ILabel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Public WithEvents lblKurzUcto As Ixleza.Controls.ILabel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel20 As Ixleza.Controls.ILabel
    Public WithEvents lblKurz As Ixleza.Controls.ILabel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Public WithEvents LblMenaZakladni As Ixleza.Controls.ILabel
End Class
