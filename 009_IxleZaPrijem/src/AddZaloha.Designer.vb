<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddZaloha
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AddZaloha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim _Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim _Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.LblMena = New Ixleza.Controls.ILabel
        Me.nmKurz = New Ixleza.Controls.ITextEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nmCastka = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.AX_Doklad1 = New Core.AX_Doklad
        Me.nmCastkaCizi = New Ixleza.Controls.ITextEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.AddZaloha_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddZaloha_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(145, 134)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(350, 43)
        Me.TxtPoznamka.TabIndex = 291
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena
        '
        _Appearance63.TextHAlignAsString = "Left"
        Me.LblMena.Appearance = _Appearance63
        Me.LblMena.Location = New System.Drawing.Point(237, 113)
        Me.LblMena.Name = "LblMena"
        Me.LblMena.Size = New System.Drawing.Size(100, 20)
        Me.LblMena.TabIndex = 306
        '
        'nmKurz
        '
        _Appearance1.TextHAlignAsString = "Right"
        Me.nmKurz.Appearance = _Appearance1
        Me.nmKurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmKurz.Location = New System.Drawing.Point(145, 92)
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.Size = New System.Drawing.Size(90, 19)
        Me.nmKurz.TabIndex = 305
        Me.nmKurz.Text = "00,00"
        '
        'Label2
        '
        _Appearance57.TextHAlignAsString = "Right"
        _Appearance57.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = _Appearance57
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 20)
        Me.Label2.TabIndex = 304
        Me.Label2.Tag = "<LS:962#>"
        Me.Label2.Text = "Kurz :"
        '
        'nmCastka
        '
        _Appearance7.TextHAlignAsString = "Right"
        Me.nmCastka.Appearance = _Appearance7
        Me.nmCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCastka.Location = New System.Drawing.Point(145, 113)
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.ReadOnly = True
        Me.nmCastka.Size = New System.Drawing.Size(90, 19)
        Me.nmCastka.TabIndex = 303
        Me.nmCastka.Text = "00,00"
        '
        'Label1
        '
        _Appearance65.TextHAlignAsString = "Right"
        _Appearance65.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = _Appearance65
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(11, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 20)
        Me.Label1.TabIndex = 302
        Me.Label1.Tag = "<LS:963#>"
        Me.Label1.Text = "Částka :"
        '
        'Label9
        '
        _Appearance58.TextHAlignAsString = "Right"
        _Appearance58.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = _Appearance58
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(11, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 20)
        Me.Label9.TabIndex = 297
        Me.Label9.Tag = "<LS:959#>"
        Me.Label9.Text = "Doklad o záloze :"
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Zalohy
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(145, 24)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(350, 22)
        Me.AX_Doklad1.TabIndex = 296
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewStavUhrady = Core.NETCore.Doklady.Vydane.Enums.StavUhrady.All
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'nmCastkaCizi
        '
        _Appearance56.TextHAlignAsString = "Right"
        Me.nmCastkaCizi.Appearance = _Appearance56
        Me.nmCastkaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCastkaCizi.Location = New System.Drawing.Point(145, 71)
        Me.nmCastkaCizi.Name = "nmCastkaCizi"
        Me.nmCastkaCizi.Size = New System.Drawing.Size(90, 19)
        Me.nmCastkaCizi.TabIndex = 298
        Me.nmCastkaCizi.Text = "00,00"
        '
        'Label6
        '
        _Appearance60.TextHAlignAsString = "Right"
        _Appearance60.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = _Appearance60
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(11, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 20)
        Me.Label6.TabIndex = 295
        Me.Label6.Tag = "<LS:961#>"
        Me.Label6.Text = "Částka cizí :"
        '
        'DT_Od
        '
        Me.DT_Od.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Od.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.DT_Od.DateButtons.Add(DateButton1)
        Me.DT_Od.Location = New System.Drawing.Point(145, 48)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(90, 21)
        Me.DT_Od.TabIndex = 293
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label4
        '
        _Appearance64.TextHAlignAsString = "Right"
        _Appearance64.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = _Appearance64
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(11, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 20)
        Me.Label4.TabIndex = 290
        Me.Label4.Tag = "<LS:960#>"
        Me.Label4.Text = "Datum :"
        '
        'CboMena
        '
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena.Location = New System.Drawing.Point(237, 71)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(67, 19)
        Me.CboMena.TabIndex = 300
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(447, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 288
        Me.BtnStorno.Tag = "<LS:967#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(369, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 287
        Me.BtnOK.Tag = "<LS:966#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.Location = New System.Drawing.Point(9, 9)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(85, 25)
        Me.BtnPredkontace.TabIndex = 354
        Me.BtnPredkontace.Tag = "<LS:965#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'AddZaloha_Fill_Panel
        '
        Me.AddZaloha_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.LblMena)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.nmKurz)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label9)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.nmCastka)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.nmCastkaCizi)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.CboMena)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.AX_Doklad1)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.DT_Od)
        Me.AddZaloha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddZaloha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddZaloha_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.AddZaloha_Fill_Panel.Name = "AddZaloha_Fill_Panel"
        Me.AddZaloha_Fill_Panel.Size = New System.Drawing.Size(527, 181)
        Me.AddZaloha_Fill_Panel.TabIndex = 0
        '
        'UltraLabel1
        '
        _Appearance3.TextHAlignAsString = "Right"
        _Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = _Appearance3
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(11, 134)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(132, 20)
        Me.UltraLabel1.TabIndex = 307
        Me.UltraLabel1.Tag = "<LS:964#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnPredkontace)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 203)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(527, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel14
        '
        _Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        _Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        _Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel14.Appearance = _Appearance2
        Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(527, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(527, 22)
        Me.InfoLabel1.TabIndex = 308
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'AddZaloha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(527, 247)
        Me.Controls.Add(Me.AddZaloha_Fill_Panel)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddZaloha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:958#>"
        Me.Text = "Proúčtování zálohy"
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddZaloha_Fill_Panel.ResumeLayout(False)
        Me.AddZaloha_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents nmCastkaCizi As Ixleza.Controls.ITextEditor
    Friend WithEvents nmCastka As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nmKurz As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena As Ixleza.Controls.ILabel
End Class
