<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZamenaUctu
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZamenaUctu))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnSpustit = New Ixleza.Controls.NButton(Me.components)
        Me.UA1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.txtUcetPuvodni = New Ixleza.Controls.ITextEditor()
        Me.txtUcetNovy = New Ixleza.Controls.ITextEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkPrevodMesic = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.chkPrevodUctuMD = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPrevodUctuDL = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPartner = New Ixleza.Controls.IStandardCheckBox()
        Me.CtlPartner1 = New Ixleza.Partneri.ctlPartner()
        Me.btnSelectPartner = New Ixleza.Controls.IFormButton()
        CType(Me.txtUcetPuvodni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUcetNovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrevodMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrevodUctuMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrevodUctuDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPartner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSpustit
        '
        Appearance15.BackColor = System.Drawing.Color.LightGray
        Appearance15.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop25Percent
        Appearance15.BorderColor = System.Drawing.Color.DarkGray
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.btnSpustit.Appearance = Appearance15
        Me.btnSpustit.AutoTranslate = True
        Me.btnSpustit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnSpustit.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RoundedThick
        Me.btnSpustit.Checked = False
        Appearance18.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance18.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.btnSpustit.HotTrackAppearance = Appearance18
        Me.btnSpustit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSpustit.Location = New System.Drawing.Point(203, 323)
        Me.btnSpustit.Name = "btnSpustit"
        Me.btnSpustit.Size = New System.Drawing.Size(292, 40)
        Me.btnSpustit.TabIndex = 8
        Me.btnSpustit.Text = "Zahájit převod zůstatků účtů"
        Me.btnSpustit.UseAppStyling = False
        Me.btnSpustit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSpustit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UA1
        '
        Me.UA1.AnimationSpeed = 50
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UA1.Appearance = Appearance20
        Me.UA1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UA1.CausesValidation = True
        Me.UA1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UA1.Location = New System.Drawing.Point(0, 35)
        Appearance22.BackColor = System.Drawing.Color.DodgerBlue
        Me.UA1.MarqueeFillAppearance = Appearance22
        Me.UA1.Name = "UA1"
        Me.UA1.Size = New System.Drawing.Size(523, 18)
        Me.UA1.TabIndex = 10016
        Me.UA1.TabStop = True
        Me.UA1.UseAppStyling = False
        Me.UA1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UA1.ViewStyle = Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle.Marquee
        Me.UA1.Visible = False
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.CustomMenus = CType(resources.GetObject("IFormMainBar1.CustomMenus"), System.Collections.Generic.List(Of Ixleza.Controls.IFormMainBarCustomMenu))
        Me.IFormMainBar1.DateFrom = New Date(2015, 5, 22, 15, 26, 13, 787)
        Me.IFormMainBar1.DateTo = New Date(2015, 5, 22, 15, 26, 13, 787)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.SearchInAllFields
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(523, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.All
        Me.IFormMainBar1.TabIndex = 10018
        Me.IFormMainBar1.Text = "Záměna účtů"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'txtUcetPuvodni
        '
        Appearance5.FontData.SizeInPoints = 15.0!
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtUcetPuvodni.Appearance = Appearance5
        Me.txtUcetPuvodni.AutoSize = False
        Me.txtUcetPuvodni.AutoTranslate = True
        Me.txtUcetPuvodni.Location = New System.Drawing.Point(203, 70)
        Me.txtUcetPuvodni.MaxLength = 6
        Me.txtUcetPuvodni.Name = "txtUcetPuvodni"
        Me.txtUcetPuvodni.Size = New System.Drawing.Size(108, 31)
        Me.txtUcetPuvodni.TabIndex = 0
        '
        'txtUcetNovy
        '
        Appearance8.FontData.SizeInPoints = 15.0!
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.txtUcetNovy.Appearance = Appearance8
        Me.txtUcetNovy.AutoSize = False
        Me.txtUcetNovy.AutoTranslate = True
        Me.txtUcetNovy.Location = New System.Drawing.Point(387, 70)
        Me.txtUcetNovy.MaxLength = 6
        Me.txtUcetNovy.Name = "txtUcetNovy"
        Me.txtUcetNovy.Size = New System.Drawing.Size(108, 31)
        Me.txtUcetNovy.TabIndex = 1
        '
        'ILabel3
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance10
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(25, 70)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(172, 31)
        Me.ILabel3.TabIndex = 10021
        Me.ILabel3.Text = "Převést účet"
        '
        'ILabel4
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance12
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(317, 70)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(64, 31)
        Me.ILabel4.TabIndex = 10022
        Me.ILabel4.Text = "na účet"
        '
        'cboMesic
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.FontData.SizeInPoints = 12.0!
        Appearance11.TextHAlignAsString = "Center"
        Me.cboMesic.Appearance = Appearance11
        Me.cboMesic.AutoSize = False
        Me.cboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance1.BackColor = System.Drawing.Color.Gainsboro
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.cboMesic.ButtonAppearance = Appearance1
        Me.cboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMesic.Location = New System.Drawing.Point(433, 141)
        Me.cboMesic.MaxDropDownItems = 12
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(62, 28)
        Me.cboMesic.TabIndex = 5
        Me.cboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboRok
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.TextHAlignAsString = "Center"
        Me.cboRok.Appearance = Appearance2
        Me.cboRok.AutoSize = False
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance3.BackColor = System.Drawing.Color.Gainsboro
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.cboRok.ButtonAppearance = Appearance3
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok.Location = New System.Drawing.Point(203, 141)
        Me.cboRok.MaxDropDownItems = 12
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(92, 28)
        Me.cboRok.TabIndex = 3
        Me.cboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboStredisko
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.FontData.SizeInPoints = 12.0!
        Appearance4.TextHAlignAsString = "Center"
        Me.cboStredisko.Appearance = Appearance4
        Me.cboStredisko.AutoSize = False
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance6.BackColor = System.Drawing.Color.Gainsboro
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.cboStredisko.ButtonAppearance = Appearance6
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(203, 107)
        Me.cboStredisko.MaxDropDownItems = 12
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(292, 28)
        Me.cboStredisko.TabIndex = 2
        Me.cboStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrevodMesic
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkPrevodMesic.Appearance = Appearance7
        Me.chkPrevodMesic.AutoTranslate = True
        Me.chkPrevodMesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrevodMesic.Checked = True
        Me.chkPrevodMesic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrevodMesic.Location = New System.Drawing.Point(307, 141)
        Me.chkPrevodMesic.Name = "chkPrevodMesic"
        Me.chkPrevodMesic.Size = New System.Drawing.Size(120, 28)
        Me.chkPrevodMesic.TabIndex = 4
        Me.chkPrevodMesic.Text = "Měsíc"
        '
        'ILabel1
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance9
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(25, 107)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(172, 28)
        Me.ILabel1.TabIndex = 10029
        Me.ILabel1.Text = "Středisko"
        '
        'ILabel2
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance13
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(25, 141)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(172, 28)
        Me.ILabel2.TabIndex = 10030
        Me.ILabel2.Text = "Období - rok"
        '
        'chkPrevodUctuMD
        '
        Me.chkPrevodUctuMD.AutoTranslate = True
        Me.chkPrevodUctuMD.Checked = True
        Me.chkPrevodUctuMD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrevodUctuMD.Location = New System.Drawing.Point(203, 175)
        Me.chkPrevodUctuMD.Name = "chkPrevodUctuMD"
        Me.chkPrevodUctuMD.Size = New System.Drawing.Size(292, 20)
        Me.chkPrevodUctuMD.TabIndex = 6
        Me.chkPrevodUctuMD.Text = "Převést na straně MD"
        '
        'chkPrevodUctuDL
        '
        Me.chkPrevodUctuDL.AutoTranslate = True
        Me.chkPrevodUctuDL.Checked = True
        Me.chkPrevodUctuDL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrevodUctuDL.Location = New System.Drawing.Point(203, 201)
        Me.chkPrevodUctuDL.Name = "chkPrevodUctuDL"
        Me.chkPrevodUctuDL.Size = New System.Drawing.Size(292, 20)
        Me.chkPrevodUctuDL.TabIndex = 7
        Me.chkPrevodUctuDL.Text = "Převést na straně DL"
        '
        'chkPartner
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.chkPartner.Appearance = Appearance14
        Me.chkPartner.AutoTranslate = True
        Me.chkPartner.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPartner.Location = New System.Drawing.Point(25, 237)
        Me.chkPartner.Name = "chkPartner"
        Me.chkPartner.Size = New System.Drawing.Size(172, 28)
        Me.chkPartner.TabIndex = 10031
        Me.chkPartner.Text = "Omezit na partnera"
        '
        'CtlPartner1
        '
        Me.CtlPartner1.BackColor = System.Drawing.Color.Transparent
        Me.CtlPartner1.Enabled = False
        Me.CtlPartner1.HledanyText = ""
        Me.CtlPartner1.HoldSearchHistory = False
        Me.CtlPartner1.IDKontakt = -1
        Me.CtlPartner1.Location = New System.Drawing.Point(203, 237)
        Me.CtlPartner1.Name = "CtlPartner1"
        Me.CtlPartner1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.CtlPartner1.Popisek_NazevFirmy = ""
        Me.CtlPartner1.Size = New System.Drawing.Size(292, 28)
        Me.CtlPartner1.TabIndex = 10032
        Me.CtlPartner1.ToolsVisible = False
        Me.CtlPartner1.ViewAddButton = True
        Me.CtlPartner1.ViewAdresa = True
        Me.CtlPartner1.ViewBankUcty = True
        Me.CtlPartner1.ViewClearButton = True
        Me.CtlPartner1.ViewDopravy = False
        Me.CtlPartner1.ViewFormyUhrady = False
        Me.CtlPartner1.ViewHledani = False
        Me.CtlPartner1.ViewIcoDic = False
        Me.CtlPartner1.ViewLokace = False
        Me.CtlPartner1.ViewMena = False
        Me.CtlPartner1.ViewMesto = False
        Me.CtlPartner1.ViewNazev = True
        Me.CtlPartner1.ViewPrijemce = False
        Me.CtlPartner1.ViewProvozovny = False
        Me.CtlPartner1.ViewStat = False
        Me.CtlPartner1.ViewVystrahy = False
        Me.CtlPartner1.ViewZkratka = False
        '
        'btnSelectPartner
        '
        Me.btnSelectPartner.AutoTranslate = True
        Me.btnSelectPartner.BackColor = System.Drawing.Color.Transparent
        Me.btnSelectPartner.Image = Nothing
        Me.btnSelectPartner.Location = New System.Drawing.Point(370, 271)
        Me.btnSelectPartner.Name = "btnSelectPartner"
        Me.btnSelectPartner.Size = New System.Drawing.Size(125, 28)
        Me.btnSelectPartner.TabIndex = 10033
        Me.btnSelectPartner.Text = "Vybrat partnera"
        '
        'frmZamenaUctu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 388)
        Me.Controls.Add(Me.btnSelectPartner)
        Me.Controls.Add(Me.CtlPartner1)
        Me.Controls.Add(Me.chkPartner)
        Me.Controls.Add(Me.chkPrevodUctuDL)
        Me.Controls.Add(Me.chkPrevodUctuMD)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.chkPrevodMesic)
        Me.Controls.Add(Me.cboMesic)
        Me.Controls.Add(Me.cboRok)
        Me.Controls.Add(Me.cboStredisko)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.txtUcetNovy)
        Me.Controls.Add(Me.txtUcetPuvodni)
        Me.Controls.Add(Me.btnSpustit)
        Me.Controls.Add(Me.UA1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZamenaUctu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Změna účtů"
        CType(Me.txtUcetPuvodni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUcetNovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrevodMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrevodUctuMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrevodUctuDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPartner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSpustit As Ixleza.Controls.NButton
    Friend WithEvents UA1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents txtUcetPuvodni As Ixleza.Controls.ITextEditor
    Friend WithEvents txtUcetNovy As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPrevodMesic As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkPrevodUctuMD As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrevodUctuDL As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPartner As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CtlPartner1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents btnSelectPartner As Ixleza.Controls.IFormButton
End Class
