Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

    'Poznámka: následující procedura je vyžadována pro řešení Návrháře systému Windows Form
    'Může být upravena v programu pro návrh systému Windows Form.  
    'Neupravujte ji v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad))
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.Panel3.Size = New System.Drawing.Size(1050, 448)
        Me.Panel3.TabIndex = 432
        Me.btnsCRM.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Appearance32.BackColor = System.Drawing.Color.DarkGray
        Appearance32.BackColor2 = System.Drawing.Color.DimGray
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BorderColor = System.Drawing.Color.DimGray
        Appearance32.ForeColor = System.Drawing.Color.White
        Me.btnsCRM.Appearance = Appearance32
        Me.btnsCRM.AutoTranslate = True
        Me.btnsCRM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Appearance29.BackColor = System.Drawing.Color.LightGray
        Appearance29.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsCRM.HotTrackAppearance = Appearance29
        Me.btnsCRM.Location = New System.Drawing.Point(966, 9)
        Me.btnsCRM.Name = "btnsCRM"
        Me.btnsCRM.Padding = New System.Drawing.Size(2, 0)
        Appearance30.BackColor = System.Drawing.Color.Gray
        Appearance30.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsCRM.PressedAppearance = Appearance30
        Me.btnsCRM.ShowFocusRect = False
        Me.btnsCRM.ShowOutline = False
        Me.btnsCRM.Size = New System.Drawing.Size(73, 22)
        Me.btnsCRM.TabIndex = 445
        Me.btnsCRM.Tag = ""
        Me.btnsCRM.Text = "CRM"
        Me.btnsCRM.UseAppStyling = False
        Me.btnsCRM.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnsCRM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnsPrilohy.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Appearance33.BackColor = System.Drawing.Color.DarkGray
        Appearance33.BackColor2 = System.Drawing.Color.DimGray
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.Color.DimGray
        Appearance33.ForeColor = System.Drawing.Color.White
        Me.btnsPrilohy.Appearance = Appearance33
        Me.btnsPrilohy.AutoTranslate = True
        Me.btnsPrilohy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Appearance27.BackColor = System.Drawing.Color.LightGray
        Appearance27.BackColor2 = System.Drawing.Color.DarkGray
        Me.btnsPrilohy.HotTrackAppearance = Appearance27
        Me.btnsPrilohy.Location = New System.Drawing.Point(891, 9)
        Me.btnsPrilohy.Name = "btnsPrilohy"
        Me.btnsPrilohy.Padding = New System.Drawing.Size(2, 0)
        Appearance28.BackColor = System.Drawing.Color.Gray
        Appearance28.BackColor2 = System.Drawing.Color.DimGray
        Me.btnsPrilohy.PressedAppearance = Appearance28
        Me.btnsPrilohy.ShowFocusRect = False
        Me.btnsPrilohy.ShowOutline = False
        Me.btnsPrilohy.Size = New System.Drawing.Size(71, 22)
        Me.btnsPrilohy.TabIndex = 444
        Me.btnsPrilohy.Tag = ""
        Me.btnsPrilohy.Text = "Přílohy"
        Me.btnsPrilohy.UseAppStyling = False
        Me.btnsPrilohy.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnsPrilohy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.AccessibleName = ""
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance34.BackColor2 = System.Drawing.Color.White
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance34.BorderColor = System.Drawing.Color.DarkGray
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.FontData.Name = "Tahoma"
        Me.tbMain.ActiveTabAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.tbMain.Appearance = Appearance35
        Me.tbMain.AutoTranslate = True
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance36.BorderColor = System.Drawing.Color.DarkGray
        Me.tbMain.ClientAreaAppearance = Appearance36
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl8)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl9)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl12)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbMain.Location = New System.Drawing.Point(5, 5)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbMain.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.Size = New System.Drawing.Size(1040, 438)
        Me.tbMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Me.tbMain.TabHeaderAreaAppearance = Appearance31
        Me.tbMain.TabIndex = 434
        Me.tbMain.TabPadding = New System.Drawing.Size(2, 5)
        UltraTab5.Key = "Basic"
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Text = "Obecné"
        UltraTab6.Key = "Items"
        UltraTab6.TabPage = Me.UltraTabPageControl8
        UltraTab6.Text = "Položky"
        UltraTab3.Key = "ItemCheck"
        UltraTab3.TabPage = Me.UltraTabPageControl9
        UltraTab3.Text = "Přejímka"
        UltraTab4.Key = "Errors"
        UltraTab4.TabPage = Me.UltraTabPageControl12
        UltraTab4.Text = "Protokol chyb"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6, UltraTab3, UltraTab4})
        Me.tbMain.UseAppStyling = False
        Me.tbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1038, 401)
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(701, 285)
        Me.UltraCalendarCombo1.BackColor = System.Drawing.SystemColors.Window
        Me.UltraCalendarCombo1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.UltraCalendarCombo1.DateButtons.Add(DateButton1)
        Me.UltraCalendarCombo1.Location = New System.Drawing.Point(127, 107)
        Me.UltraCalendarCombo1.Name = "UltraCalendarCombo1"
        Me.UltraCalendarCombo1.NonAutoSizeHeight = 23
        Me.UltraCalendarCombo1.Size = New System.Drawing.Size(100, 21)
        Me.UltraCalendarCombo1.TabIndex = 357
        Me.UltraCalendarCombo1.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Prijem
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 35)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(1050, 22)
        Me.InfoLabel1.TabIndex = 347
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 11, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 11, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_Move_Down1
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1050, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisMonth
        Me.ICaptionEditForm1.TabIndex = 436
        Me.ICaptionEditForm1.Text = "Faktura"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1050, 659)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Doklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:980#>"
        Me.Text = "Přijatý doklad"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.TxtCisloDokladuPuvodni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_DPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Splatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFormaUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_ZdanitelnePlneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDoruceno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVyrizuje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Dodano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl18.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl20.ResumeLayout(False)
        Me.UltraTabPageControl20.PerformLayout()
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl21.PerformLayout()
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.UltraTabPageControl26.PerformLayout()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl29.ResumeLayout(False)
        Me.UltraTabPageControl29.PerformLayout()
        Me.UltraTabPageControl31.ResumeLayout(False)
        Me.UltraTabPageControl31.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        CType(Me.UltraCalendarCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
