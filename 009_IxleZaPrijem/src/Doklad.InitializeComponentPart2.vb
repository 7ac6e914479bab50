Imports Core
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Prijem.EventArguments
Imports Core.Multimedia
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Core.Enums
Imports Core.Shared

Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(293, 172)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(49, 19)
        Me.Label36.TabIndex = 288
        Me.Label36.Text = "VS :"
        '
        'Label10
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance1
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(25, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(125, 20)
        Me.Label10.TabIndex = 313
        Me.Label10.Tag = ""
        Me.Label10.Text = "Účetní měsíc :"
        '
        'DT_ZdanitelnePlneni
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.DT_ZdanitelnePlneni.Appearance = Appearance2
        Me.DT_ZdanitelnePlneni.BackColor = System.Drawing.Color.White
        Me.DT_ZdanitelnePlneni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_ZdanitelnePlneni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.DT_ZdanitelnePlneni.DateButtons.Add(DateButton3)
        Me.DT_ZdanitelnePlneni.Location = New System.Drawing.Point(364, 83)
        Me.DT_ZdanitelnePlneni.Name = "DT_ZdanitelnePlneni"
        Me.DT_ZdanitelnePlneni.NonAutoSizeHeight = 23
        Me.DT_ZdanitelnePlneni.Size = New System.Drawing.Size(100, 21)
        Me.DT_ZdanitelnePlneni.TabIndex = 286
        Me.DT_ZdanitelnePlneni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'ChkDoruceno
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.ChkDoruceno.Appearance = Appearance3
        Me.ChkDoruceno.AutoTranslate = True
        Me.ChkDoruceno.BackColor = System.Drawing.Color.Transparent
        Me.ChkDoruceno.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDoruceno.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDoruceno.ForeColor = System.Drawing.Color.Crimson
        Me.ChkDoruceno.Location = New System.Drawing.Point(8, 214)
        Me.ChkDoruceno.Name = "ChkDoruceno"
        Me.ChkDoruceno.Size = New System.Drawing.Size(137, 20)
        Me.ChkDoruceno.TabIndex = 292
        Me.ChkDoruceno.Tag = "<LS:995#>"
        Me.ChkDoruceno.Text = "Zboží je doručeno"
        '
        'UltraLabel6
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.UltraLabel6.Appearance = Appearance4
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(258, 65)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 308
        Me.UltraLabel6.Tag = "<LS:987#>"
        Me.UltraLabel6.Text = "Splatnost"
        '
        'CboVyrizuje
        '
        Me.CboVyrizuje.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboVyrizuje.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.CboVyrizuje.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2008
        Me.CboVyrizuje.Location = New System.Drawing.Point(152, 193)
        Me.CboVyrizuje.MaxLength = 50
        Me.CboVyrizuje.Name = "CboVyrizuje"
        Me.CboVyrizuje.Size = New System.Drawing.Size(312, 19)
        Me.CboVyrizuje.TabIndex = 292
        '
        'lblZavedl
        '
        Me.lblZavedl.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.25!
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblZavedl.Appearance = Appearance5
        Me.lblZavedl.AutoTranslate = True
        Me.lblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZavedl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZavedl.ForeColor = System.Drawing.Color.Crimson
        Me.lblZavedl.Location = New System.Drawing.Point(156, 24)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(331, 17)
        Me.lblZavedl.TabIndex = 331
        Me.lblZavedl.Text = "2003001001"
        Me.lblZavedl.WrapText = False
        '
        'CboMesic
        '
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.CboMesic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2008
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(152, 130)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(167, 19)
        Me.CboMesic.TabIndex = 312
        '
        'Label6
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance6
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(31, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 18)
        Me.Label6.TabIndex = 116
        Me.Label6.Tag = ""
        Me.Label6.Text = "Vyřizuje :"
        '
        'DT_Dodano
        '
        Me.DT_Dodano.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Dodano.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.DT_Dodano.DateButtons.Add(DateButton4)
        Me.DT_Dodano.Location = New System.Drawing.Point(152, 214)
        Me.DT_Dodano.Name = "DT_Dodano"
        Me.DT_Dodano.NonAutoSizeHeight = 23
        Me.DT_Dodano.Size = New System.Drawing.Size(100, 21)
        Me.DT_Dodano.TabIndex = 305
        Me.DT_Dodano.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'DT_Vystaveni
        '
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.DT_Vystaveni.DateButtons.Add(DateButton5)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(152, 83)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(100, 21)
        Me.DT_Vystaveni.TabIndex = 285
        Me.DT_Vystaveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'LblIntCislo
        '
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblIntCislo.Appearance = Appearance7
        Me.LblIntCislo.AutoTranslate = True
        Me.LblIntCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblIntCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblIntCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblIntCislo.Location = New System.Drawing.Point(155, 4)
        Me.LblIntCislo.Name = "LblIntCislo"
        Me.LblIntCislo.Size = New System.Drawing.Size(115, 17)
        Me.LblIntCislo.TabIndex = 326
        Me.LblIntCislo.Text = "2003001001"
        Me.LblIntCislo.WrapText = False
        '
        'Label30
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label30.Appearance = Appearance8
        Me.Label30.AutoTranslate = True
        Me.Label30.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(31, 85)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(119, 18)
        Me.Label30.TabIndex = 256
        Me.Label30.Tag = ""
        Me.Label30.Text = "Datum :"
        '
        'CtlLevelLock21
        '
        Me.CtlLevelLock21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.CtlLevelLock21.AutoScroll = True
        Me.CtlLevelLock21.BackColor = System.Drawing.Color.Transparent
        Me.CtlLevelLock21.Level1Text = "Obecné informace"
        Me.CtlLevelLock21.Level2Text = "Navedení položek"
        Me.CtlLevelLock21.Level3Text = "Přejímací protokol"
        Me.CtlLevelLock21.Level4Text = "Formální správnost"
        Me.CtlLevelLock21.Level5Text = "Příjem na sklad"
        Me.CtlLevelLock21.Level6Text = "Schválení úhrady"
        Me.CtlLevelLock21.Level7Text = ""
        Me.CtlLevelLock21.Level8Text = ""
        Me.CtlLevelLock21.Location = New System.Drawing.Point(13, 175)
        Me.CtlLevelLock21.Name = "CtlLevelLock21"
        Me.CtlLevelLock21.Padding = New System.Windows.Forms.Padding(10)
        Me.CtlLevelLock21.Size = New System.Drawing.Size(374, 189)
        Me.CtlLevelLock21.TabIndex = 414
        Me.CtlLevelLock21.ViewLevel1 = True
        Me.CtlLevelLock21.ViewLevel2 = True
        Me.CtlLevelLock21.ViewLevel3 = True
        Me.CtlLevelLock21.ViewLevel4 = True
        Me.CtlLevelLock21.ViewLevel5 = True
        Me.CtlLevelLock21.ViewLevel6 = True
        Me.CtlLevelLock21.ViewLevel7 = False
        Me.CtlLevelLock21.ViewLevel8 = False
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance10
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance11
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl11)
        Me.tbPhones_Customer.Location = New System.Drawing.Point(12, 12)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.SelectedTabAppearance = Appearance12
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(376, 161)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance13
        Me.tbPhones_Customer.TabIndex = 433
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "HomePage"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Dodavatel"
        UltraTab2.Key = "Ostatni"
        UltraTab2.TabPage = Me.UltraTabPageControl11
        UltraTab2.Text = "Fakturuje"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(374, 126)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.AX_Prijem_Polozky1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(1038, 401)
        '
        'AX_Prijem_Polozky1
        '
        Me.AX_Prijem_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Prijem_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Prijem_Polozky1.Name = "AX_Prijem_Polozky1"
        Me.AX_Prijem_Polozky1.Size = New System.Drawing.Size(1038, 401)
        Me.AX_Prijem_Polozky1.TabIndex = 0
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Prijem_Prejimka1)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(1, 36)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(1038, 401)
        '
        'Prijem_Prejimka1
        '
        Me.Prijem_Prejimka1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Prejimka1.Location = New System.Drawing.Point(0, 0)
        Me.Prijem_Prejimka1.Name = "Prijem_Prejimka1"
        Me.Prijem_Prejimka1.Size = New System.Drawing.Size(1038, 401)
        Me.Prijem_Prejimka1.TabIndex = 1
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.Prijem_Chyby1)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(1038, 394)
        '
        'Prijem_Chyby1
        '
        Me.Prijem_Chyby1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Chyby1.Location = New System.Drawing.Point(0, 0)
        Me.Prijem_Chyby1.Name = "Prijem_Chyby1"
        Me.Prijem_Chyby1.Size = New System.Drawing.Size(1038, 394)
        Me.Prijem_Chyby1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraLabel8)
        Me.Panel5.Controls.Add(Me.UltraLabel7)
        Me.Panel5.Controls.Add(Me.btnVyhodnoceni)
        Me.Panel5.Controls.Add(Me.btnPrevodChyb)
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Controls.Add(Me.btnPriceDetail)
        Me.Panel5.Controls.Add(Me.btnFaktura)
        Me.Panel5.Controls.Add(Me.btnVydejka)
        Me.Panel5.Controls.Add(Me.lblDodaciListy)
        Me.Panel5.Controls.Add(Me.UltraLabel3)
        Me.Panel5.Controls.Add(Me.btnDodaciListy)
        Me.Panel5.Controls.Add(Me.nm_BezDPH)
        Me.Panel5.Controls.Add(Me.nm_DPH)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.nm_Celkem)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_4)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_1)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_2)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_7)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_1)
        Me.Panel5.Controls.Add(Me.nm_Zalohy)
        Me.Panel5.Controls.Add(Me.nm_Celkem_Cizi)
        Me.Panel5.Controls.Add(Me.LblMena_Cizi_6)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_2)
        Me.Panel5.Controls.Add(Me.nm_Zalohy_Cizi)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_3)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.nm_sDPH)
        Me.Panel5.Controls.Add(Me.nm_sDPH_Cizi)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_5)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.nm_DPH_Cizi)
        Me.Panel5.Controls.Add(Me.LblMena_Nase_6)
        Me.Panel5.Controls.Add(Me.nm_BezDPH_Cizi)
        Me.Panel5.Controls.Add(Me.UltraLabel5)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 505)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1050, 110)
        Me.Panel5.TabIndex = 412
        '
        'UltraLabel8
        '
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance14
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(188, 9)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(143, 20)
        Me.UltraLabel8.TabIndex = 434
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Další možnosti:"
        '
        'UltraLabel7
        '
        Appearance15.FontData.ItalicAsString = "False"
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(11, 9)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(143, 20)
        Me.UltraLabel7.TabIndex = 433
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Nástroje:"
        '
        'btnVyhodnoceni
        '
        Appearance16.Image = My.Resources.ok_161
        Me.btnVyhodnoceni.Appearance = Appearance16
        Me.btnVyhodnoceni.AutoTranslate = True
        Me.btnVyhodnoceni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.btnVyhodnoceni.Location = New System.Drawing.Point(11, 65)
        Me.btnVyhodnoceni.Name = "btnVyhodnoceni"
        Me.btnVyhodnoceni.ShowOutline = False
        Me.btnVyhodnoceni.Size = New System.Drawing.Size(143, 31)
        Me.btnVyhodnoceni.TabIndex = 431
        Me.btnVyhodnoceni.Tag = ""
        Me.btnVyhodnoceni.Text = "Kontrola vykrytí"
        '
        'btnPrevodChyb
        '
        Me.btnPrevodChyb.AutoTranslate = True
        Me.btnPrevodChyb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.btnPrevodChyb.Location = New System.Drawing.Point(11, 31)
        Me.btnPrevodChyb.Name = "btnPrevodChyb"
        Me.btnPrevodChyb.ShowOutline = False
        Me.btnPrevodChyb.Size = New System.Drawing.Size(143, 31)
        Me.btnPrevodChyb.TabIndex = 432
        Me.btnPrevodChyb.Tag = ""
        Me.btnPrevodChyb.Text = "Převod chyb"
        '
        'UltraLabel1
        '
        Appearance17.BackColor = System.Drawing.Color.Silver
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1050, 1)
        Me.UltraLabel1.TabIndex = 388
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPriceDetail
        '
        Me.btnPriceDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.Image = My.Resources.Info_161
        Me.btnPriceDetail.Appearance = Appearance18
        Me.btnPriceDetail.AutoTranslate = True
        Me.btnPriceDetail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.btnPriceDetail.Location = New System.Drawing.Point(908, 9)
        Me.btnPriceDetail.Name = "btnPriceDetail"
        Me.btnPriceDetail.ShowOutline = False
        Me.btnPriceDetail.Size = New System.Drawing.Size(125, 30)
        Me.btnPriceDetail.TabIndex = 352
        Me.btnPriceDetail.Tag = ""
        Me.btnPriceDetail.Text = "Detaily částek"
        '
        'btnFaktura
        '
        Me.btnFaktura.AutoTranslate = True
        Me.btnFaktura.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.btnFaktura.Location = New System.Drawing.Point(188, 65)
        Me.btnFaktura.Name = "btnFaktura"
        Me.btnFaktura.ShowOutline = False
        Me.btnFaktura.Size = New System.Drawing.Size(143, 31)
        Me.btnFaktura.TabIndex = 427
        Me.btnFaktura.Tag = ""
        Me.btnFaktura.Text = "Vytvořit fakturu/paragon"
        '
        'btnVydejka
        '
        Me.btnVydejka.AutoTranslate = True
        Me.btnVydejka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.btnVydejka.Location = New System.Drawing.Point(188, 31)
        Me.btnVydejka.Name = "btnVydejka"
        Me.btnVydejka.ShowOutline = False
        Me.btnVydejka.Size = New System.Drawing.Size(143, 31)
        Me.btnVydejka.TabIndex = 355
        Me.btnVydejka.Tag = ""
        Me.btnVydejka.Text = "Vytvořit výdejku"
        '
        'lblDodaciListy
        '
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.FontData.SizeInPoints = 8.25!
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextHAlignAsString = "Left"
        Me.lblDodaciListy.Appearance = Appearance19
        Me.lblDodaciListy.AutoTranslate = False
        Me.lblDodaciListy.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodaciListy.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDodaciListy.ForeColor = System.Drawing.Color.Crimson
        Me.lblDodaciListy.Location = New System.Drawing.Point(991, 81)
        Me.lblDodaciListy.Name = "lblDodaciListy"
        Me.lblDodaciListy.Size = New System.Drawing.Size(43, 18)
        Me.lblDodaciListy.TabIndex = 355
        Me.lblDodaciListy.Text = "---"
        Me.lblDodaciListy.WrapText = False
        '
        'UltraLabel3
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Top"
        Me.UltraLabel3.Appearance = Appearance20
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(909, 81)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(76, 18)
        Me.UltraLabel3.TabIndex = 354
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Dodací listy:"
        '
        'btnDodaciListy
        '
        Me.btnDodaciListy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.Image = My.Resources.Zastupce
        Me.btnDodaciListy.Appearance = Appearance21
        Me.btnDodaciListy.AutoTranslate = True
        Me.btnDodaciListy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CalendarButton
        Me.btnDodaciListy.Location = New System.Drawing.Point(909, 45)
        Me.btnDodaciListy.Name = "btnDodaciListy"
        Me.btnDodaciListy.ShowOutline = False
        Me.btnDodaciListy.Size = New System.Drawing.Size(125, 30)
        Me.btnDodaciListy.TabIndex = 353
        Me.btnDodaciListy.Tag = ""
        Me.btnDodaciListy.Text = "Dodací listy"
        '
        'nm_BezDPH
        '
        Me.nm_BezDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_BezDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BackColor2 = System.Drawing.Color.Transparent
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.nm_BezDPH.Appearance = Appearance22
        Me.nm_BezDPH.AutoTranslate = True
        Me.nm_BezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_BezDPH.Location = New System.Drawing.Point(586, 2)
        Me.nm_BezDPH.Name = "nm_BezDPH"
        Me.nm_BezDPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_BezDPH.TabIndex = 361
        Me.nm_BezDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_DPH
        '
        Me.nm_DPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_DPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.BackColor2 = System.Drawing.Color.Transparent
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.nm_DPH.Appearance = Appearance23
        Me.nm_DPH.AutoTranslate = False
        Me.nm_DPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_DPH.Location = New System.Drawing.Point(586, 21)
        Me.nm_DPH.Name = "nm_DPH"
        Me.nm_DPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_DPH.TabIndex = 376
        Me.nm_DPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.FontData.ItalicAsString = "False"
        Appearance24.ForeColor = System.Drawing.Color.Black
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance24
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(469, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 360
        Me.Label5.Tag = "<LS:1009#>"
        Me.Label5.Text = "Zaplacené zálohy :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.FontData.ItalicAsString = "False"
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance25
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(469, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 378
        Me.Label4.Tag = "<LS:1006#>"
        Me.Label4.Text = "DPH :"
        '
        'nm_Celkem
        '
        Me.nm_Celkem.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.nm_Celkem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BackColor2 = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.Name = "Tahoma"
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.nm_Celkem.Appearance = Appearance26
        Me.nm_Celkem.AutoTranslate = False
        Me.nm_Celkem.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Celkem.Location = New System.Drawing.Point(586, 83)
        Me.nm_Celkem.Name = "nm_Celkem"
        Me.nm_Celkem.Size = New System.Drawing.Size(121, 18)
        Me.nm_Celkem.TabIndex = 357
        Me.nm_Celkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Cizi_4
        '
        Me.LblMena_Cizi_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_4.Appearance = Appearance27
        Me.LblMena_Cizi_4.AutoTranslate = False
        Me.LblMena_Cizi_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_4.Location = New System.Drawing.Point(859, 41)
        Me.LblMena_Cizi_4.Name = "LblMena_Cizi_4"
        Me.LblMena_Cizi_4.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_4.TabIndex = 371
        Me.LblMena_Cizi_4.Text = "---"
        '
        'LblMena_Nase_1
        '
        Me.LblMena_Nase_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.TextHAlignAsString = "Left"
        Appearance28.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_1.Appearance = Appearance28
        Me.LblMena_Nase_1.AutoTranslate = False
        Me.LblMena_Nase_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_1.Location = New System.Drawing.Point(711, 22)
        Me.LblMena_Nase_1.Name = "LblMena_Nase_1"
        Me.LblMena_Nase_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_1.TabIndex = 379
        Me.LblMena_Nase_1.Text = "---"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.FontData.ItalicAsString = "False"
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.Label20.Appearance = Appearance29
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(469, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(116, 20)
        Me.Label20.TabIndex = 358
        Me.Label20.Tag = "<LS:1010#>"
        Me.Label20.Text = "Celkem k úhradě :"
        '
        'LblMena_Cizi_2
        '
        Me.LblMena_Cizi_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_2.Appearance = Appearance30
        Me.LblMena_Cizi_2.AutoTranslate = False
        Me.LblMena_Cizi_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_2.Location = New System.Drawing.Point(859, 22)
        Me.LblMena_Cizi_2.Name = "LblMena_Cizi_2"
        Me.LblMena_Cizi_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_2.TabIndex = 368
        Me.LblMena_Cizi_2.Text = "---"
        '
        'LblMena_Cizi_7
        '
        Me.LblMena_Cizi_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
