<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPriceInfo
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPriceInfo))
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnZalohy = New Ixleza.Controls.IStandardButton
        Me.InfoLabel1 = New Core.InfoLabel
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.BtnZmenitKurz = New Ixleza.Controls.IStandardButton
        Me.nm_BezDPH = New Ixleza.Controls.ILabel
        Me.nm_DPH = New Ixleza.Controls.ILabel
        Me.btnZmenitKurzDPH = New Ixleza.Controls.IStandardButton
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.txtKurzDPH = New Ixleza.Controls.ILabel
        Me.nm_Celkem = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_4 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_1 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.Label20 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_2 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_7 = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_1 = New Ixleza.Controls.ILabel
        Me.nm_Zalohy = New Ixleza.Controls.ILabel
        Me.TxtKurz = New Ixleza.Controls.ILabel
        Me.nm_Celkem_Cizi = New Ixleza.Controls.ILabel
        Me.LblMena_Cizi_6 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_2 = New Ixleza.Controls.ILabel
        Me.TxtMena_Cizi = New Ixleza.Controls.ILabel
        Me.nm_Zalohy_Cizi = New Ixleza.Controls.ILabel
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_3 = New Ixleza.Controls.ILabel
        Me.TxtMena_Nase = New Ixleza.Controls.ILabel
        Me.nm_Zaokrouhleni_Cizi = New Ixleza.Controls.ILabel
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_4 = New Ixleza.Controls.ILabel
        Me.nm_sDPH = New Ixleza.Controls.ILabel
        Me.nm_sDPH_Cizi = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_5 = New Ixleza.Controls.ILabel
        Me.Label24 = New Ixleza.Controls.ILabel
        Me.nm_DPH_Cizi = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.LblMena_Nase_6 = New Ixleza.Controls.ILabel
        Me.nm_Zaokrouhleni = New Ixleza.Controls.ILabel
        Me.nm_BezDPH_Cizi = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Label23 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Dph2 = New DPH
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.Dph1 = New DPH
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Zalohy1 = New Zalohy
        Me.InfoLabel2 = New Core.InfoLabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.tbMain = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(541, 268)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnZalohy)
        Me.Panel5.Controls.Add(Me.InfoLabel1)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.BtnZmenitKurz)
        Me.Panel5.Controls.Add(Me.nm_BezDPH)
        Me.Panel5.Controls.Add(Me.nm_DPH)
        Me.Panel5.Controls.Add(Me.btnZmenitKurzDPH)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.txtKurzDPH)
        Me.Panel5.Controls.Add(Me.nm_Celkem)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_4)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_1)
        Me.Panel5.Controls.Add(Me.UltraLabel7)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_2)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_7)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_1)
        Me.Panel5.Controls.Add(Me.nm_Zalohy)
        Me.Panel5.Controls.Add(Me.TxtKurz)
        Me.Panel5.Controls.Add(Me.nm_Celkem_Cizi)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_6)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_2)
        Me.Panel5.Controls.Add(Me.TxtMena_Cizi)
        Me.Panel5.Controls.Add(Me.nm_Zalohy_Cizi)
        Me.Panel5.Controls.Add(Me.lblSlevaProc)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_3)
        Me.Panel5.Controls.Add(Me.TxtMena_Nase)
        Me.Panel5.Controls.Add(Me.nm_Zaokrouhleni_Cizi)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_4)
        Me.Panel5.Controls.Add(Me.nm_sDPH)
        Me.Panel5.Controls.Add(Me.nm_sDPH_Cizi)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_5)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.nm_DPH_Cizi)
        Me.Panel5.Controls.Add(Me.UltraLabel2)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_6)
        Me.Panel5.Controls.Add(Me.nm_Zaokrouhleni)
        Me.Panel5.Controls.Add(Me.nm_BezDPH_Cizi)
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(541, 268)
        Me.Panel5.TabIndex = 413
        '
        'btnZalohy
        '
        Appearance1.FontData.SizeInPoints = 8.0!
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnZalohy.Appearance = Appearance1
        Me.btnZalohy.AutoTranslate = True
        Me.btnZalohy.BackColorInternal = System.Drawing.Color.Gainsboro
        Me.btnZalohy.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnZalohy.Location = New System.Drawing.Point(463, 190)
        Me.btnZalohy.Name = "btnZalohy"
        Me.btnZalohy.ShowFocusRect = False
        Me.btnZalohy.ShowOutline = False
        Me.btnZalohy.Size = New System.Drawing.Size(25, 20)
        Me.btnZalohy.TabIndex = 330
        Me.btnZalohy.Text = ">>"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Message
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(541, 22)
        Me.InfoLabel1.TabIndex = 329
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Label8
        '
        Appearance7.FontData.ItalicAsString = "False"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance7
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(44, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(116, 18)
        Me.Label8.TabIndex = 311
        Me.Label8.Tag = "<LS:1001#>"
        Me.Label8.Text = "Základní měna :"
        '
        'BtnZmenitKurz
        '
        Appearance34.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance34.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance34.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnZmenitKurz.Appearance = Appearance34
        Me.BtnZmenitKurz.AutoTranslate = True
        Me.BtnZmenitKurz.BackColorInternal = System.Drawing.Color.Gainsboro
        Me.BtnZmenitKurz.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnZmenitKurz.Location = New System.Drawing.Point(239, 77)
        Me.BtnZmenitKurz.Name = "BtnZmenitKurz"
        Me.BtnZmenitKurz.ShowFocusRect = False
        Me.BtnZmenitKurz.Size = New System.Drawing.Size(25, 20)
        Me.BtnZmenitKurz.TabIndex = 318
        '
        'nm_BezDPH
        '
        Me.nm_BezDPH.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.nm_BezDPH.Appearance = Appearance8
        Me.nm_BezDPH.AutoTranslate = False
        Me.nm_BezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_BezDPH.Location = New System.Drawing.Point(161, 109)
        Me.nm_BezDPH.Name = "nm_BezDPH"
        Me.nm_BezDPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_BezDPH.TabIndex = 278
        Me.nm_BezDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_DPH
        '
        Me.nm_DPH.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.BackColor2 = System.Drawing.Color.Transparent
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.nm_DPH.Appearance = Appearance35
        Me.nm_DPH.AutoTranslate = False
        Me.nm_DPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_DPH.Location = New System.Drawing.Point(161, 129)
        Me.nm_DPH.Name = "nm_DPH"
        Me.nm_DPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_DPH.TabIndex = 292
        Me.nm_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnZmenitKurzDPH
        '
        Appearance3.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZmenitKurzDPH.Appearance = Appearance3
        Me.btnZmenitKurzDPH.AutoTranslate = True
        Me.btnZmenitKurzDPH.BackColorInternal = System.Drawing.Color.Gainsboro
        Me.btnZmenitKurzDPH.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnZmenitKurzDPH.Location = New System.Drawing.Point(462, 77)
        Me.btnZmenitKurzDPH.Name = "btnZmenitKurzDPH"
        Me.btnZmenitKurzDPH.ShowFocusRect = False
        Me.btnZmenitKurzDPH.Size = New System.Drawing.Size(28, 20)
        Me.btnZmenitKurzDPH.TabIndex = 321
        '
        'Label5
        '
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance2
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(44, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 277
        Me.Label5.Tag = "<LS:1009#>"
        Me.Label5.Text = "Zaplacené zálohy :"
        '
        'LblMena_Cizi_5
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_5.Appearance = Appearance13
        Me.LblMena_Cizi_5.AutoTranslate = False
        Me.LblMena_Cizi_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_5.Location = New System.Drawing.Point(434, 170)
        Me.LblMena_Cizi_5.Name = "LblMena_Cizi_5"
        Me.LblMena_Cizi_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_5.TabIndex = 290
        Me.LblMena_Cizi_5.Text = "---"
        '
        'Label4
        '
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance9
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(44, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 293
        Me.Label4.Tag = "<LS:1006#>"
        Me.Label4.Text = "DPH :"
        '
        'txtKurzDPH
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtKurzDPH.Appearance = Appearance4
        Me.txtKurzDPH.AutoTranslate = False
        Me.txtKurzDPH.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.txtKurzDPH.Location = New System.Drawing.Point(383, 79)
        Me.txtKurzDPH.Name = "txtKurzDPH"
        Me.txtKurzDPH.Size = New System.Drawing.Size(76, 18)
        Me.txtKurzDPH.TabIndex = 320
        Me.txtKurzDPH.Text = "---"
        Me.txtKurzDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Celkem
        '
        Me.nm_Celkem.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BackColor2 = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.nm_Celkem.Appearance = Appearance5
        Me.nm_Celkem.AutoTranslate = False
        Me.nm_Celkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Celkem.Location = New System.Drawing.Point(161, 218)
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.Size = New System.Drawing.Size(121, 18)
        Me.nm_Celkem.TabIndex = 274
        Me.nm_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Cizi_4
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_4.Appearance = Appearance6
        Me.LblMena_Cizi_4.AutoTranslate = False
        Me.LblMena_Cizi_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_4.Location = New System.Drawing.Point(434, 150)
        Me.LblMena_Cizi_4.Name = "LblMena_Cizi_4"
        Me.LblMena_Cizi_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_4.TabIndex = 289
        Me.LblMena_Cizi_4.Text = "---"
        '
        'LblMena_Nase_1
        '
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_1.Appearance = Appearance12
        Me.LblMena_Nase_1.AutoTranslate = False
        Me.LblMena_Nase_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_1.Location = New System.Drawing.Point(286, 130)
        Me.LblMena_Nase_1.Name = "LblMena_Nase_1"
        Me.LblMena_Nase_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_1.TabIndex = 294
        Me.LblMena_Nase_1.Text = "---"
        '
        'UltraLabel7
        '
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance11
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(299, 79)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(80, 18)
        Me.UltraLabel7.TabIndex = 319
        Me.UltraLabel7.Tag = "<LS:1004#>"
        Me.UltraLabel7.Text = "Kurz (DPH) :"
        '
        'Label20
        '
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label20.Appearance = Appearance10
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(44, 219)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(116, 20)
        Me.Label20.TabIndex = 275
        Me.Label20.Tag = "<LS:1010#>"
        Me.Label20.Text = "Celkem k úhradě :"
        '
        'LblMena_Cizi_2
        '
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_2.Appearance = Appearance18
        Me.LblMena_Cizi_2.AutoTranslate = False
        Me.LblMena_Cizi_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_2.Location = New System.Drawing.Point(434, 130)
        Me.LblMena_Cizi_2.Name = "LblMena_Cizi_2"
        Me.LblMena_Cizi_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_2.TabIndex = 287
        Me.LblMena_Cizi_2.Text = "---"
        '
        'LblMena_Cizi_7
        '
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_7.Appearance = Appearance15
        Me.LblMena_Cizi_7.AutoTranslate = False
        Me.LblMena_Cizi_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_7.Location = New System.Drawing.Point(434, 219)
        Me.LblMena_Cizi_7.Name = "LblMena_Cizi_7"
        Me.LblMena_Cizi_7.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_7.TabIndex = 298
        Me.LblMena_Cizi_7.Text = "---"
        '
        'LblMena_Cizi_1
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_1.Appearance = Appearance14
        Me.LblMena_Cizi_1.AutoTranslate = False
        Me.LblMena_Cizi_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_1.Location = New System.Drawing.Point(434, 110)
        Me.LblMena_Cizi_1.Name = "LblMena_Cizi_1"
        Me.LblMena_Cizi_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_1.TabIndex = 286
        Me.LblMena_Cizi_1.Text = "---"
        '
        'nm_Zalohy
        '
        Me.nm_Zalohy.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BackColor2 = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.nm_Zalohy.Appearance = Appearance17
        Me.nm_Zalohy.AutoTranslate = False
        Me.nm_Zalohy.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zalohy.Location = New System.Drawing.Point(161, 189)
        Me.nm_Zalohy.Name = "nm_Zalohy"
        Me.nm_Zalohy.Size = New System.Drawing.Size(121, 17)
        Me.nm_Zalohy.TabIndex = 276
        Me.nm_Zalohy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtKurz
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.TxtKurz.Appearance = Appearance16
        Me.TxtKurz.AutoTranslate = False
        Me.TxtKurz.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.TxtKurz.Location = New System.Drawing.Point(164, 78)
        Me.TxtKurz.Name = "TxtKurz"
        Me.TxtKurz.Size = New System.Drawing.Size(76, 18)
        Me.TxtKurz.TabIndex = 315
        Me.TxtKurz.Text = "---"
        Me.TxtKurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Celkem_Cizi
        '
        Me.nm_Celkem_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.BackColor2 = System.Drawing.Color.Transparent
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.Name = "Tahoma"
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.nm_Celkem_Cizi.Appearance = Appearance28
        Me.nm_Celkem_Cizi.AutoTranslate = False
        Me.nm_Celkem_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Celkem_Cizi.Location = New System.Drawing.Point(320, 218)
        Me.nm_Celkem_Cizi.Name = "nm_Celkem_Cizi"
        Me.nm_Celkem_Cizi.Size = New System.Drawing.Size(110, 18)
        Me.nm_Celkem_Cizi.TabIndex = 296
        Me.nm_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Cizi_6
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_6.Appearance = Appearance25
        Me.LblMena_Cizi_6.AutoTranslate = False
        Me.LblMena_Cizi_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_6.Location = New System.Drawing.Point(434, 190)
        Me.LblMena_Cizi_6.Name = "LblMena_Cizi_6"
        Me.LblMena_Cizi_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_6.TabIndex = 293
        Me.LblMena_Cizi_6.Text = "---"
        '
        'LblMena_Nase_2
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_2.Appearance = Appearance24
        Me.LblMena_Nase_2.AutoTranslate = False
        Me.LblMena_Nase_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_2.Location = New System.Drawing.Point(286, 219)
        Me.LblMena_Nase_2.Name = "LblMena_Nase_2"
        Me.LblMena_Nase_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_2.TabIndex = 291
        Me.LblMena_Nase_2.Text = "---"
        '
        'TxtMena_Cizi
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.TxtMena_Cizi.Appearance = Appearance27
        Me.TxtMena_Cizi.AutoTranslate = False
        Me.TxtMena_Cizi.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.TxtMena_Cizi.Location = New System.Drawing.Point(383, 56)
        Me.TxtMena_Cizi.Name = "TxtMena_Cizi"
        Me.TxtMena_Cizi.Size = New System.Drawing.Size(100, 18)
        Me.TxtMena_Cizi.TabIndex = 314
        Me.TxtMena_Cizi.Text = "---"
        Me.TxtMena_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Zalohy_Cizi
        '
        Me.nm_Zalohy_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BackColor2 = System.Drawing.Color.Transparent
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.nm_Zalohy_Cizi.Appearance = Appearance26
        Me.nm_Zalohy_Cizi.AutoTranslate = False
        Me.nm_Zalohy_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zalohy_Cizi.Location = New System.Drawing.Point(320, 189)
        Me.nm_Zalohy_Cizi.Name = "nm_Zalohy_Cizi"
        Me.nm_Zalohy_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_Zalohy_Cizi.TabIndex = 299
        Me.nm_Zalohy_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance22.FontData.ItalicAsString = "False"
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance22
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSlevaProc.ForeColor = System.Drawing.Color.Gray
        Me.lblSlevaProc.Location = New System.Drawing.Point(44, 78)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(116, 18)
        Me.lblSlevaProc.TabIndex = 53
        Me.lblSlevaProc.Tag = "<LS:1003#>"
        Me.lblSlevaProc.Text = "Kurz dokladu :"
        '
        'LblMena_Nase_3
        '
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_3.Appearance = Appearance23
        Me.LblMena_Nase_3.AutoTranslate = False
        Me.LblMena_Nase_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_3.Location = New System.Drawing.Point(286, 190)
        Me.LblMena_Nase_3.Name = "LblMena_Nase_3"
        Me.LblMena_Nase_3.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_3.TabIndex = 290
        Me.LblMena_Nase_3.Text = "---"
        '
        'TxtMena_Nase
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.TxtMena_Nase.Appearance = Appearance19
        Me.TxtMena_Nase.AutoTranslate = False
        Me.TxtMena_Nase.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.TxtMena_Nase.Location = New System.Drawing.Point(164, 54)
        Me.TxtMena_Nase.Name = "TxtMena_Nase"
        Me.TxtMena_Nase.Size = New System.Drawing.Size(100, 18)
        Me.TxtMena_Nase.TabIndex = 313
        Me.TxtMena_Nase.Text = "---"
        Me.TxtMena_Nase.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Zaokrouhleni_Cizi
        '
        Me.nm_Zaokrouhleni_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.BackColor2 = System.Drawing.Color.Transparent
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.nm_Zaokrouhleni_Cizi.Appearance = Appearance30
        Me.nm_Zaokrouhleni_Cizi.AutoTranslate = False
        Me.nm_Zaokrouhleni_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zaokrouhleni_Cizi.Location = New System.Drawing.Point(320, 169)
        Me.nm_Zaokrouhleni_Cizi.Name = "nm_Zaokrouhleni_Cizi"
        Me.nm_Zaokrouhleni_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_Zaokrouhleni_Cizi.TabIndex = 300
        Me.nm_Zaokrouhleni_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label22
        '
        Appearance20.FontData.ItalicAsString = "False"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.Label22.Appearance = Appearance20
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(44, 110)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(116, 20)
        Me.Label22.TabIndex = 279
        Me.Label22.Tag = "<LS:1005#>"
        Me.Label22.Text = "Bez DPH :"
        '
        'LblMena_Nase_4
        '
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_4.Appearance = Appearance21
        Me.LblMena_Nase_4.AutoTranslate = False
        Me.LblMena_Nase_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_4.Location = New System.Drawing.Point(286, 170)
        Me.LblMena_Nase_4.Name = "LblMena_Nase_4"
        Me.LblMena_Nase_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_4.TabIndex = 289
        Me.LblMena_Nase_4.Text = "---"
        '
        'nm_sDPH
        '
        Me.nm_sDPH.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.BackColor2 = System.Drawing.Color.Transparent
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.nm_sDPH.Appearance = Appearance29
        Me.nm_sDPH.AutoTranslate = False
        Me.nm_sDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_sDPH.Location = New System.Drawing.Point(161, 149)
        Me.nm_sDPH.Name = "nm_sDPH"
        Me.nm_sDPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_sDPH.TabIndex = 282
        Me.nm_sDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_sDPH_Cizi
        '
        Me.nm_sDPH_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.BackColor2 = System.Drawing.Color.Transparent
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.nm_sDPH_Cizi.Appearance = Appearance33
        Me.nm_sDPH_Cizi.AutoTranslate = False
        Me.nm_sDPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_sDPH_Cizi.Location = New System.Drawing.Point(320, 149)
        Me.nm_sDPH_Cizi.Name = "nm_sDPH_Cizi"
        Me.nm_sDPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_sDPH_Cizi.TabIndex = 301
        Me.nm_sDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance31.FontData.ItalicAsString = "False"
        Appearance31.ForeColor = System.Drawing.Color.Black
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance31
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(263, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(116, 18)
        Me.Label3.TabIndex = 309
        Me.Label3.Tag = "<LS:1002#>"
        Me.Label3.Text = "Měna dokladu :"
        '
        'LblMena_Nase_5
        '
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_5.Appearance = Appearance32
        Me.LblMena_Nase_5.AutoTranslate = False
        Me.LblMena_Nase_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_5.Location = New System.Drawing.Point(286, 150)
        Me.LblMena_Nase_5.Name = "LblMena_Nase_5"
        Me.LblMena_Nase_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_5.TabIndex = 288
        Me.LblMena_Nase_5.Text = "---"
        '
        'Label24
        '
        Appearance43.FontData.ItalicAsString = "False"
        Appearance43.ForeColor = System.Drawing.Color.Black
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.Label24.Appearance = Appearance43
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(44, 150)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(116, 20)
        Me.Label24.TabIndex = 283
        Me.Label24.Tag = "<LS:1007#>"
        Me.Label24.Text = "Celkem s DPH :"
        '
        'nm_DPH_Cizi
        '
        Me.nm_DPH_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.BackColor2 = System.Drawing.Color.Transparent
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.nm_DPH_Cizi.Appearance = Appearance41
        Me.nm_DPH_Cizi.AutoTranslate = False
        Me.nm_DPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_DPH_Cizi.Location = New System.Drawing.Point(320, 129)
        Me.nm_DPH_Cizi.Name = "nm_DPH_Cizi"
        Me.nm_DPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_DPH_Cizi.TabIndex = 302
        Me.nm_DPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance42.BackColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Appearance = Appearance42
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel2.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel2.Location = New System.Drawing.Point(66, 103)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel2.TabIndex = 307
        '
        'LblMena_Nase_6
        '
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_6.Appearance = Appearance36
        Me.LblMena_Nase_6.AutoTranslate = False
        Me.LblMena_Nase_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_6.Location = New System.Drawing.Point(286, 110)
        Me.LblMena_Nase_6.Name = "LblMena_Nase_6"
        Me.LblMena_Nase_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_6.TabIndex = 287
        Me.LblMena_Nase_6.Text = "---"
        '
        'nm_Zaokrouhleni
        '
        Me.nm_Zaokrouhleni.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.BackColor2 = System.Drawing.Color.Transparent
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.nm_Zaokrouhleni.Appearance = Appearance37
        Me.nm_Zaokrouhleni.AutoTranslate = False
        Me.nm_Zaokrouhleni.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zaokrouhleni.Location = New System.Drawing.Point(161, 169)
        Me.nm_Zaokrouhleni.Name = "nm_Zaokrouhleni"
        Me.nm_Zaokrouhleni.Size = New System.Drawing.Size(121, 17)
        Me.nm_Zaokrouhleni.TabIndex = 284
        Me.nm_Zaokrouhleni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_BezDPH_Cizi
        '
        Me.nm_BezDPH_Cizi.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.BackColor2 = System.Drawing.Color.Transparent
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.nm_BezDPH_Cizi.Appearance = Appearance38
        Me.nm_BezDPH_Cizi.AutoTranslate = False
        Me.nm_BezDPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_BezDPH_Cizi.Location = New System.Drawing.Point(320, 109)
        Me.nm_BezDPH_Cizi.Name = "nm_BezDPH_Cizi"
        Me.nm_BezDPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_BezDPH_Cizi.TabIndex = 303
        Me.nm_BezDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance39.BackColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Appearance = Appearance39
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel1.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel1.Location = New System.Drawing.Point(65, 214)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(422, 1)
        Me.UltraLabel1.TabIndex = 304
        '
        'Label23
        '
        Appearance51.FontData.ItalicAsString = "False"
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.Label23.Appearance = Appearance51
        Me.Label23.AutoTranslate = True
        Me.Label23.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(44, 170)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(116, 20)
        Me.Label23.TabIndex = 285
        Me.Label23.Tag = "<LS:1008#>"
        Me.Label23.Text = "Zaokrouhlení :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Dph2)
        Me.UltraTabPageControl2.Controls.Add(Me.Label11)
        Me.UltraTabPageControl2.Controls.Add(Me.Dph1)
        Me.UltraTabPageControl2.Controls.Add(Me.Label12)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(541, 268)
        '
        'Dph2
        '
        Me.Dph2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dph2.Location = New System.Drawing.Point(0, 132)
        Me.Dph2.Name = "Dph2"
        Me.Dph2.Size = New System.Drawing.Size(541, 136)
        Me.Dph2.TabIndex = 314
        Me.Dph2.Typ = DPH.TypZobrazeni.Zahranicni
        '
        'Label11
        '
        Appearance45.FontData.ItalicAsString = "False"
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance45
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(0, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Drawing.Size(5, 0)
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(541, 18)
        Me.Label11.TabIndex = 313
        Me.Label11.Tag = "<LS:1012#>"
        Me.Label11.Text = "Rozpis DPH v cizí měně :"
        '
        'Dph1
        '
        Me.Dph1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Dph1.Location = New System.Drawing.Point(0, 18)
        Me.Dph1.Name = "Dph1"
        Me.Dph1.Size = New System.Drawing.Size(541, 96)
        Me.Dph1.TabIndex = 312
        Me.Dph1.Typ = DPH.TypZobrazeni.Tuzemske
        '
        'Label12
        '
        Appearance46.FontData.ItalicAsString = "False"
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance46
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Drawing.Size(5, 0)
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(541, 18)
        Me.Label12.TabIndex = 315
        Me.Label12.Tag = "<LS:1011#>"
        Me.Label12.Text = "Rozpis DPH :"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Zalohy1)
        Me.UltraTabPageControl3.Controls.Add(Me.InfoLabel2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(541, 268)
        '
        'Zalohy1
        '
        Me.Zalohy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zalohy1.Location = New System.Drawing.Point(0, 22)
        Me.Zalohy1.Name = "Zalohy1"
        Me.Zalohy1.Size = New System.Drawing.Size(541, 246)
        Me.Zalohy1.TabIndex = 1
        '
        'InfoLabel2
        '
        Me.InfoLabel2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel2.InfoKey = ""
        Me.InfoLabel2.InfoType = Core.InfoLabel.InfoLabelType.Message
        Me.InfoLabel2.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel2.Name = "InfoLabel2"
        Me.InfoLabel2.Size = New System.Drawing.Size(541, 22)
        Me.InfoLabel2.TabIndex = 435
        Me.InfoLabel2.UnlockButton = False
        Me.InfoLabel2.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 352)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(555, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel14
        '
        Appearance40.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance40.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance40.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel14.Appearance = Appearance40
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(555, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(472, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 5
        Me.BtnStorno.Tag = "<LS:1019#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'tbMain
        '
        Me.tbMain.AutoTranslate = True
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl2)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl3)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(5, 5)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbMain.Size = New System.Drawing.Size(545, 294)
        Me.tbMain.TabIndex = 330
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Souhrn"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Rozpis DPH"
        UltraTab3.Key = "zalohy"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Zaplacené zálohy"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(541, 268)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(555, 304)
        Me.Panel1.TabIndex = 431
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Detailní souhrn"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 7, 30, 19, 23, 36, 553)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2013, 7, 30, 19, 23, 36, 553)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.MS_SQL_SIMILARITY
        Me.IxlezaCaption1.Description = "Detailní přehled částek dokladu"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Info_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(555, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ThisMonth
        Me.IxlezaCaption1.TabIndex = 414
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.ALL
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'frmPriceInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(555, 396)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPriceInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detailní souhrn"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents BtnZmenitKurz As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_BezDPH As Ixleza.Controls.ILabel
    Friend WithEvents nm_DPH As Ixleza.Controls.ILabel
    Friend WithEvents btnZmenitKurzDPH As Ixleza.Controls.IStandardButton
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_5 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents txtKurzDPH As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_7 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zalohy As Ixleza.Controls.ILabel
    Friend WithEvents TxtKurz As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_6 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtMena_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zalohy_Cizi As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtMena_Nase As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zaokrouhleni_Cizi As Ixleza.Controls.ILabel
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH_Cizi As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_5 As Ixleza.Controls.ILabel
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents nm_DPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zaokrouhleni As Ixleza.Controls.ILabel
    Friend WithEvents nm_BezDPH_Cizi As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents Label23 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents tbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Dph2 As DPH
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents Dph1 As DPH
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnZalohy As Ixleza.Controls.IStandardButton
    Friend WithEvents Zalohy1 As Zalohy
    Friend WithEvents InfoLabel2 As Core.InfoLabel
End Class
