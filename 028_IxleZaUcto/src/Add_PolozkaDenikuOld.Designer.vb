<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_PolozkaDenikuOld
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DT_Operace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.CboTyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UCT_DL = New Core.NETCore.Accounting.GUI.AX_Predkontace()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UCT_MD = New Core.NETCore.Accounting.GUI.AX_Predkontace()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.DT_Vyhotoveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        Me.chkPocitatJakoPocatecniStav = New Ixleza.Controls.IStandardCheckBox()
        Me.LblOsoba = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.TxtCastka = New Ixleza.Controls.ITextEditor()
        Me.LBlMena = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        CType(Me.DT_Operace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vyhotoveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPocitatJakoPocatecniStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DT_Operace
        '
        Me.DT_Operace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Operace.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Operace.DateButtons.Add(DateButton1)
        Me.DT_Operace.Location = New System.Drawing.Point(262, 16)
        Me.DT_Operace.Name = "DT_Operace"
        Me.DT_Operace.NonAutoSizeHeight = 23
        Me.DT_Operace.Size = New System.Drawing.Size(90, 21)
        Me.DT_Operace.TabIndex = 298
        Me.DT_Operace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Operace.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboTyp
        '
        Me.CboTyp.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTyp.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CboTyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboTyp.Location = New System.Drawing.Point(262, 60)
        Me.CboTyp.Name = "CboTyp"
        Me.CboTyp.Size = New System.Drawing.Size(342, 19)
        Me.CboTyp.TabIndex = 296
        Me.CboTyp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UCT_DL
        '
        Me.UCT_DL.isReadOnly = False
        Me.UCT_DL.Location = New System.Drawing.Point(269, 140)
        Me.UCT_DL.Mode = CType(2, Core.NETCore.Accounting.GUI.AX_Predkontace.ViewMode)
        Me.UCT_DL.Name = "UCT_DL"
        Me.UCT_DL.Size = New System.Drawing.Size(150, 22)
        Me.UCT_DL.TabIndex = 293
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(112, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Účet MD :"
        '
        'UCT_MD
        '
        Me.UCT_MD.isReadOnly = False
        Me.UCT_MD.Location = New System.Drawing.Point(115, 140)
        Me.UCT_MD.Mode = CType(2, Core.NETCore.Accounting.GUI.AX_Predkontace.ViewMode)
        Me.UCT_MD.Name = "UCT_MD"
        Me.UCT_MD.Size = New System.Drawing.Size(145, 22)
        Me.UCT_MD.TabIndex = 292
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(266, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Účet DL :"
        '
        'DT_Vyhotoveni
        '
        Me.DT_Vyhotoveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vyhotoveni.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Vyhotoveni.DateButtons.Add(DateButton2)
        Me.DT_Vyhotoveni.DateButtons.Add(DateButton3)
        Me.DT_Vyhotoveni.Location = New System.Drawing.Point(262, 38)
        Me.DT_Vyhotoveni.Name = "DT_Vyhotoveni"
        Me.DT_Vyhotoveni.NonAutoSizeHeight = 23
        Me.DT_Vyhotoveni.Size = New System.Drawing.Size(90, 21)
        Me.DT_Vyhotoveni.TabIndex = 348
        Me.DT_Vyhotoveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Vyhotoveni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = CType(5, Core.AX_Doklad.AXFormat)
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(112, 168)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(421, 26)
        Me.AX_Doklad1.TabIndex = 299
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'chkPocitatJakoPocatecniStav
        '
        Me.chkPocitatJakoPocatecniStav.AutoTranslate = True
        Me.chkPocitatJakoPocatecniStav.Location = New System.Drawing.Point(112, 207)
        Me.chkPocitatJakoPocatecniStav.Name = "chkPocitatJakoPocatecniStav"
        Me.chkPocitatJakoPocatecniStav.Size = New System.Drawing.Size(440, 20)
        Me.chkPocitatJakoPocatecniStav.TabIndex = 352
        Me.chkPocitatJakoPocatecniStav.Text = "Počítat jako počáteční stav účtu (nepočítá se do obratu)"
        '
        'LblOsoba
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.LblOsoba.Appearance = Appearance3
        Me.LblOsoba.AutoTranslate = True
        Me.LblOsoba.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblOsoba.Location = New System.Drawing.Point(377, 242)
        Me.LblOsoba.Name = "LblOsoba"
        Me.LblOsoba.Size = New System.Drawing.Size(176, 21)
        Me.LblOsoba.TabIndex = 350
        Me.LblOsoba.Text = "---"
        '
        'Label7
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance4
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(112, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(266, 21)
        Me.Label7.TabIndex = 349
        Me.Label7.Text = "Osoba odpovědná za zaúčtování účetního případu :"
        '
        'Label6
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance5
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(40, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(221, 18)
        Me.Label6.TabIndex = 347
        Me.Label6.Text = "Datum vyhotovení účetního dokladu :"
        '
        'Label25
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance6
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(40, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(221, 18)
        Me.Label25.TabIndex = 297
        Me.Label25.Text = "Datum účetní operace :"
        '
        'Label4
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance7
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(41, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 20)
        Me.Label4.TabIndex = 295
        Me.Label4.Text = "Typ záznamu v deníku :"
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(115, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Částka :"
        '
        'TxtCastka
        '
        Me.TxtCastka.AutoTranslate = True
        Me.TxtCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCastka.Location = New System.Drawing.Point(262, 80)
        Me.TxtCastka.Name = "TxtCastka"
        Me.TxtCastka.Size = New System.Drawing.Size(90, 19)
        Me.TxtCastka.TabIndex = 291
        Me.TxtCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LBlMena
        '
        Appearance9.TextHAlignAsString = "Center"
        Me.LBlMena.Appearance = Appearance9
        Me.LBlMena.AutoTranslate = True
        Me.LBlMena.Location = New System.Drawing.Point(355, 80)
        Me.LBlMena.Name = "LBlMena"
        Me.LBlMena.Size = New System.Drawing.Size(38, 20)
        Me.LBlMena.TabIndex = 294
        Me.LBlMena.Text = "---"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(380, 330)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 296
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(294, 330)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 295
        Me.BtnOK.Text = "Uložit"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Účetní zápis"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Book_Dictionary_Write
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 30)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(638, 42)
        Me.ICaptionEditForm1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.AX_Doklad1)
        Me.Panel1.Controls.Add(Me.UCT_DL)
        Me.Panel1.Controls.Add(Me.chkPocitatJakoPocatecniStav)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.UCT_MD)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LBlMena)
        Me.Panel1.Controls.Add(Me.LblOsoba)
        Me.Panel1.Controls.Add(Me.TxtCastka)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.DT_Vyhotoveni)
        Me.Panel1.Controls.Add(Me.CboTyp)
        Me.Panel1.Controls.Add(Me.DT_Operace)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(638, 303)
        Me.Panel1.TabIndex = 2
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(638, 30)
        Me.IxlezaInfoPanel1.TabIndex = 10003
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Add_PolozkaDenikuOld
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(638, 419)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_PolozkaDeniku"
        Me.Text = "Položka účetního deníku"
        CType(Me.DT_Operace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vyhotoveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPocitatJakoPocatecniStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCastka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCastka As Ixleza.Controls.ITextEditor
    Friend WithEvents UCT_MD As Core.NETCore.Accounting.GUI.AX_Predkontace
    Friend WithEvents UCT_DL As Core.NETCore.Accounting.GUI.AX_Predkontace
    Friend WithEvents LBlMena As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents DT_Vyhotoveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents LblOsoba As Ixleza.Controls.ILabel
    Friend WithEvents chkPocitatJakoPocatecniStav As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents CboTyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label25 As Ixleza.Controls.ILabel
    Public WithEvents DT_Operace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
End Class
