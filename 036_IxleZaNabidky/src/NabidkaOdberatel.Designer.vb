Partial Class NabidkaOdberatel
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Doklad_Faktura_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTextEditor4 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl22 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl25 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents tbcMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Nabidka_Polozky1 As IxleZa.Nabidky.Odberatele.Nabidka_Polozky
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtCisloPoptavky As Ixleza.Controls.ITextEditor
    Friend WithEvents CtlOdberatel1 As ctlOdberatel
    Friend WithEvents CtlPrijemce1 As ctlPrijemce
    Friend WithEvents cboUzivatele As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkCiziMena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Public WithEvents Cbo_CiziMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label33 As Ixleza.Controls.ILabel

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton8 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NabidkaOdberatel))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Nabidka_Polozky1 = New IxleZa.Nabidky.Odberatele.Nabidka_Polozky
        Me.UltraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ChkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.Cbo_CiziMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label33 = New Ixleza.Controls.ILabel
        Me.cboUzivatele = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtCisloPoptavky = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.lblZavedl = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.DT_Zavedení = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl22 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlOdberatel1 = New ctlOdberatel
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlPrijemce1 = New ctlPrijemce
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl25 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.btnPrint = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Doklad_Faktura_Fill_Panel = New System.Windows.Forms.Panel
        Me.tbcMain = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTextEditor4 = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.InfoLabel1 = New Core.InfoLabel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl20.SuspendLayout()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_CiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUzivatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCisloPoptavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Zavedení, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl22.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        Me.Doklad_Faktura_Fill_Panel.SuspendLayout()
        CType(Me.tbcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Nabidka_Polozky1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1085, 332)
        '
        'Nabidka_Polozky1
        '
        Me.Nabidka_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Nabidka_Polozky1.isReadOnly = False
        Me.Nabidka_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Nabidka_Polozky1.Name = "Nabidka_Polozky1"
        Me.Nabidka_Polozky1.Size = New System.Drawing.Size(1085, 332)
        Me.Nabidka_Polozky1.TabIndex = 0
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Controls.Add(Me.ChkCiziMena)
        Me.UltraTabPageControl20.Controls.Add(Me.nm_Kurz)
        Me.UltraTabPageControl20.Controls.Add(Me.Cbo_CiziMena)
        Me.UltraTabPageControl20.Controls.Add(Me.Label33)
        Me.UltraTabPageControl20.Controls.Add(Me.cboUzivatele)
        Me.UltraTabPageControl20.Controls.Add(Me.cboStredisko)
        Me.UltraTabPageControl20.Controls.Add(Me.txtCisloPoptavky)
        Me.UltraTabPageControl20.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl20.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl20.Controls.Add(Me.LblCislo)
        Me.UltraTabPageControl20.Controls.Add(Me.lblZavedl)
        Me.UltraTabPageControl20.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl20.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl20.Controls.Add(Me.Label21)
        Me.UltraTabPageControl20.Controls.Add(Me.DT_Zavedení)
        Me.UltraTabPageControl20.Controls.Add(Me.Label5)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(629, 174)
        '
        'ChkCiziMena
        '
        Me.ChkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.ChkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCiziMena.Location = New System.Drawing.Point(5, 125)
        Me.ChkCiziMena.Name = "ChkCiziMena"
        Me.ChkCiziMena.Size = New System.Drawing.Size(122, 20)
        Me.ChkCiziMena.TabIndex = 333
        Me.ChkCiziMena.Tag = "<LS:523#>"
        Me.ChkCiziMena.Text = "Nabídka v cizí měně"
        '
        'nm_Kurz
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance9
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Kurz.FormatString = "#0.000000"
        Me.nm_Kurz.Location = New System.Drawing.Point(134, 150)
        Me.nm_Kurz.MaskInput = "nn.nnnnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(90, 19)
        Me.nm_Kurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kurz.TabIndex = 335
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Cbo_CiziMena
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_CiziMena.Appearance = Appearance5
        Me.Cbo_CiziMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Cbo_CiziMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.Cbo_CiziMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_CiziMena.Location = New System.Drawing.Point(134, 125)
        Me.Cbo_CiziMena.Name = "Cbo_CiziMena"
        Me.Cbo_CiziMena.Size = New System.Drawing.Size(224, 19)
        Me.Cbo_CiziMena.TabIndex = 334
        Me.Cbo_CiziMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label33.Appearance = Appearance21
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(2, 150)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(125, 19)
        Me.Label33.TabIndex = 336
        Me.Label33.Tag = ""
        Me.Label33.Text = "Kurz :"
        '
        'cboUzivatele
        '
        Me.cboUzivatele.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboUzivatele.Location = New System.Drawing.Point(133, 72)
        Me.cboUzivatele.Name = "cboUzivatele"
        Me.cboUzivatele.Size = New System.Drawing.Size(225, 21)
        Me.cboUzivatele.TabIndex = 331
        '
        'cboStredisko
        '
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(311, 6)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(225, 21)
        Me.cboStredisko.TabIndex = 330
        '
        'txtCisloPoptavky
        '
        Me.txtCisloPoptavky.Location = New System.Drawing.Point(133, 99)
        Me.txtCisloPoptavky.Name = "txtCisloPoptavky"
        Me.txtCisloPoptavky.Size = New System.Drawing.Size(225, 21)
        Me.txtCisloPoptavky.TabIndex = 329
        '
        'UltraLabel3
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(1, 99)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel3.TabIndex = 328
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Číslo popt. odběratele :"
        '
        'UltraLabel2
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 73)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel2.TabIndex = 326
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Vyřizuje :"
        '
        'LblCislo
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance1
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(134, 9)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(115, 17)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'lblZavedl
        '
        Me.lblZavedl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.FontData.SizeInPoints = 8.25!
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Left"
        Me.lblZavedl.Appearance = Appearance10
        Me.lblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZavedl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZavedl.ForeColor = System.Drawing.Color.Crimson
        Me.lblZavedl.Location = New System.Drawing.Point(135, 29)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(498, 17)
        Me.lblZavedl.TabIndex = 325
        Me.lblZavedl.Text = "2003001001"
        '
        'UltraLabel9
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance11
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(232, 9)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:513#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel8
        '
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance44
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(20, 27)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(112, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Zavedl :"
        '
        'Label21
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance13
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(20, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = ""
        Me.Label21.Text = "Číslo nabídky :"
        '
        'DT_Zavedení
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.DT_Zavedení.Appearance = Appearance14
        Me.DT_Zavedení.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Zavedení.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Zavedení.DateButtons.Add(DateButton8)
        Me.DT_Zavedení.Location = New System.Drawing.Point(134, 47)
        Me.DT_Zavedení.Name = "DT_Zavedení"
        Me.DT_Zavedení.NonAutoSizeHeight = 23
        Me.DT_Zavedení.Size = New System.Drawing.Size(92, 21)
        Me.DT_Zavedení.TabIndex = 1
        Me.DT_Zavedení.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Zavedení.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label5
        '
        Appearance43.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance43
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(20, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 111
        Me.Label5.Tag = ""
        Me.Label5.Text = "Datum zavedení :"
        '
        'UltraTabPageControl22
        '
        Me.UltraTabPageControl22.Controls.Add(Me.txtPoznamka)
        Me.UltraTabPageControl22.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl22.Name = "UltraTabPageControl22"
        Me.UltraTabPageControl22.Size = New System.Drawing.Size(629, 174)
        '
        'txtPoznamka
        '
        Me.txtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Nullable = False
        Me.txtPoznamka.Size = New System.Drawing.Size(629, 174)
        Me.txtPoznamka.TabIndex = 0
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.CtlOdberatel1)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(449, 174)
        '
        'CtlOdberatel1
        '
        Me.CtlOdberatel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlOdberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdberatel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlOdberatel1.IsReadOnly = False
        Me.CtlOdberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOdberatel1.Name = "CtlOdberatel1"
        Me.CtlOdberatel1.Size = New System.Drawing.Size(449, 174)
        Me.CtlOdberatel1.TabIndex = 0
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.CtlPrijemce1)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(449, 174)
        '
        'CtlPrijemce1
        '
        Me.CtlPrijemce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrijemce1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CtlPrijemce1.IsReadOnly = False
        Me.CtlPrijemce1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrijemce1.Name = "CtlPrijemce1"
        Me.CtlPrijemce1.Size = New System.Drawing.Size(449, 174)
        Me.CtlPrijemce1.TabIndex = 199
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(492, 169)
        '
        'UltraTabPageControl25
        '
        Me.UltraTabPageControl25.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl25.Name = "UltraTabPageControl25"
        Me.UltraTabPageControl25.Size = New System.Drawing.Size(492, 169)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(200, 100)
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(200, 100)
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(200, 100)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1015, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:534#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPrint.Appearance = Appearance4
        Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPrint.Location = New System.Drawing.Point(859, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(72, 25)
        Me.btnPrint.TabIndex = 278
        Me.btnPrint.Tag = "<LS:532#>"
        Me.btnPrint.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.Image = My.Resources.Resources.Save_16
        Me.BtnOK.Appearance = Appearance20
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(937, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = "<LS:533#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Doklad_Faktura_Fill_Panel
        '
        Me.Doklad_Faktura_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Doklad_Faktura_Fill_Panel.Controls.Add(Me.tbcMain)
        Me.Doklad_Faktura_Fill_Panel.Controls.Add(Me.Panel3)
        Me.Doklad_Faktura_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Doklad_Faktura_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Faktura_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Faktura_Fill_Panel.Location = New System.Drawing.Point(0, 70)
        Me.Doklad_Faktura_Fill_Panel.Name = "Doklad_Faktura_Fill_Panel"
        Me.Doklad_Faktura_Fill_Panel.Padding = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.Doklad_Faktura_Fill_Panel.Size = New System.Drawing.Size(1097, 563)
        Me.Doklad_Faktura_Fill_Panel.TabIndex = 0
        '
        'tbcMain
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Me.tbcMain.ActiveTabAppearance = Appearance2
        Me.tbcMain.AllowTabClosing = False
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.BorderColor2 = System.Drawing.Color.White
        Appearance19.BorderColor3DBase = System.Drawing.Color.White
        Appearance19.FontData.Name = "Tahoma"
        Me.tbcMain.Appearance = Appearance19
        Appearance25.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.BorderColor2 = System.Drawing.Color.White
        Appearance25.BorderColor3DBase = System.Drawing.Color.White
        Me.tbcMain.ClientAreaAppearance = Appearance25
        Me.tbcMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbcMain.Controls.Add(Me.UltraTabPageControl2)
        Me.tbcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance27.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance27.FontData.UnderlineAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Me.tbcMain.HotTrackAppearance = Appearance27
        Me.tbcMain.Location = New System.Drawing.Point(5, 205)
        Me.tbcMain.Name = "tbcMain"
        Me.tbcMain.NavigationStyle = Infragistics.Win.UltraWinTabControl.NavigationStyle.SelectOnHoverEnhanced
        Me.tbcMain.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Me.tbcMain.ScrollButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.tbcMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbcMain.ShowButtonSeparators = True
        Me.tbcMain.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbcMain.Size = New System.Drawing.Size(1087, 353)
        Me.tbcMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wide
        Me.tbcMain.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbcMain.TabHeaderAreaAppearance = Appearance28
        Me.tbcMain.TabIndex = 411
        Me.tbcMain.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.ScrollWithSpinner
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Položky nabídky"
        Me.tbcMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.tbcMain.TabStop = False
        Me.tbcMain.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbcMain.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbcMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbcMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Microsoft
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1085, 332)
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(5, 558)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1087, 5)
        Me.Panel3.TabIndex = 417
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraTabControl2)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.UltraTabControl3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel2.Size = New System.Drawing.Size(1087, 200)
        Me.Panel2.TabIndex = 416
        '
        'UltraTabControl2
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Me.UltraTabControl2.ActiveTabAppearance = Appearance6
        Me.UltraTabControl2.AllowTabClosing = False
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.BorderColor2 = System.Drawing.Color.White
        Appearance7.BorderColor3DBase = System.Drawing.Color.White
        Appearance7.FontData.Name = "Tahoma"
        Me.UltraTabControl2.Appearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor2 = System.Drawing.Color.White
        Appearance8.BorderColor3DBase = System.Drawing.Color.White
        Me.UltraTabControl2.ClientAreaAppearance = Appearance8
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl20)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl22)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance26.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance26.FontData.UnderlineAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Me.UltraTabControl2.HotTrackAppearance = Appearance26
        Me.UltraTabControl2.Location = New System.Drawing.Point(456, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.NavigationStyle = Infragistics.Win.UltraWinTabControl.NavigationStyle.SelectOnHoverEnhanced
        Me.UltraTabControl2.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Me.UltraTabControl2.ScrollButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl2.ShowButtonSeparators = True
        Me.UltraTabControl2.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTabControl2.Size = New System.Drawing.Size(631, 195)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wide
        Me.UltraTabControl2.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraTabControl2.TabHeaderAreaAppearance = Appearance22
        Me.UltraTabControl2.TabIndex = 411
        Me.UltraTabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.ScrollWithSpinner
        UltraTab10.TabPage = Me.UltraTabPageControl20
        UltraTab10.Tag = "<LS:1125#>"
        UltraTab10.Text = "Obecné"
        UltraTab11.Key = "POZ"
        UltraTab11.TabPage = Me.UltraTabPageControl22
        UltraTab11.Tag = "<LS:1127#>"
        UltraTab11.Text = "Poznámka"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab11})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTabControl2.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Microsoft
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(629, 174)
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(451, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(5, 195)
        Me.Panel1.TabIndex = 412
        '
        'UltraTabControl3
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "True"
        Me.UltraTabControl3.ActiveTabAppearance = Appearance12
        Me.UltraTabControl3.AllowTabClosing = False
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.BorderColor2 = System.Drawing.Color.White
        Appearance15.BorderColor3DBase = System.Drawing.Color.White
        Appearance15.FontData.Name = "Tahoma"
        Me.UltraTabControl3.Appearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Appearance16.BorderColor2 = System.Drawing.Color.White
        Appearance16.BorderColor3DBase = System.Drawing.Color.White
        Me.UltraTabControl3.ClientAreaAppearance = Appearance16
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl16)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl19)
        Me.UltraTabControl3.Dock = System.Windows.Forms.DockStyle.Left
        Appearance17.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance17.FontData.UnderlineAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Me.UltraTabControl3.HotTrackAppearance = Appearance17
        Me.UltraTabControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.NavigationStyle = Infragistics.Win.UltraWinTabControl.NavigationStyle.SelectOnHoverEnhanced
        Me.UltraTabControl3.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Me.UltraTabControl3.ScrollButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.UltraTabControl3.ShowButtonSeparators = True
        Me.UltraTabControl3.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTabControl3.Size = New System.Drawing.Size(451, 195)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wide
        Me.UltraTabControl3.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.White
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraTabControl3.TabHeaderAreaAppearance = Appearance23
        Me.UltraTabControl3.TabIndex = 411
        Me.UltraTabControl3.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.ScrollWithSpinner
        UltraTab4.TabPage = Me.UltraTabPageControl16
        UltraTab4.Tag = "<LS:1117#>"
        UltraTab4.Text = "Odběratel"
        UltraTab5.TabPage = Me.UltraTabPageControl19
        UltraTab5.Tag = "<LS:1118#>"
        UltraTab5.Text = "Příjemce"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5})
        Me.UltraTabControl3.TabStop = False
        Me.UltraTabControl3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTabControl3.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Microsoft
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(449, 174)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.btnPrint)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 633)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1097, 44)
        Me.Panel6.TabIndex = 428
        '
        'UltraLabel7
        '
        Appearance24.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance24.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraLabel7.Appearance = Appearance24
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1097, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.UltraTextEditor4)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(488, 164)
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTextEditor4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor4.Location = New System.Drawing.Point(0, 0)
        Me.UltraTextEditor4.Multiline = True
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(488, 164)
        Me.UltraTextEditor4.TabIndex = 4
        Me.UltraTextEditor4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(200, 100)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(200, 100)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(200, 100)
        '
        'TextBox3
        '
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(0, 0)
        Me.TextBox3.MaxLength = 500
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(449, 169)
        Me.TextBox3.TabIndex = 198
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 48)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(1097, 22)
        Me.InfoLabel1.TabIndex = 384
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Nabídka odběrateli"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 6, 19, 15, 15, 0, 152)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 6, 19, 15, 15, 0, 152)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.StartsWith
        Me.IxlezaCaption1.Description = ""
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.GridLayout.Grid = Nothing
        Me.IxlezaCaption1.GridLayout.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.IxlezaCaption1.GridLayout.HiddenColumns = ""
        Me.IxlezaCaption1.Image = My.Resources.Resources.Document_Move_Up
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(1097, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.StartOfYear
        Me.IxlezaCaption1.TabIndex = 429
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.TOP5000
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
        'NabidkaOdberatel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1097, 677)
        Me.Controls.Add(Me.Doklad_Faktura_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.MinimumSize = New System.Drawing.Size(950, 700)
        Me.Name = "NabidkaOdberatel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Nabídka odběrateli"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl20.ResumeLayout(False)
        Me.UltraTabPageControl20.PerformLayout()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_CiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUzivatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCisloPoptavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Zavedení, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl22.ResumeLayout(False)
        Me.UltraTabPageControl22.PerformLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.Doklad_Faktura_Fill_Panel.ResumeLayout(False)
        CType(Me.tbcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcMain.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl17.PerformLayout()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents DT_Zavedení As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

#End Region


End Class
