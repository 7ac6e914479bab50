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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisMena As Ixleza.Controls.IStandardButton
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents nmCastkaCizi As Ixleza.Controls.ITextEditor
    Friend WithEvents nmCastka As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nmKurz As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena As Ixleza.Controls.ILabel
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddZaloha))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.btnCisMena = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.AddZaloha_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddZaloha_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(146, 134)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(298, 55)
        Me.TxtPoznamka.TabIndex = 291
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.LblMena.Appearance = Appearance1
        Me.LblMena.Location = New System.Drawing.Point(238, 112)
        Me.LblMena.Name = "LblMena"
        Me.LblMena.Size = New System.Drawing.Size(100, 20)
        Me.LblMena.TabIndex = 306
        '
        'nmKurz
        '
        Me.nmKurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmKurz.Location = New System.Drawing.Point(146, 90)
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.Size = New System.Drawing.Size(90, 19)
        Me.nmKurz.TabIndex = 305
        Me.nmKurz.Text = "00,00"
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 20)
        Me.Label2.TabIndex = 304
        Me.Label2.Tag = "<LS:455#>"
        Me.Label2.Text = "Kurz :"
        '
        'nmCastka
        '
        Me.nmCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCastka.Location = New System.Drawing.Point(146, 112)
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.ReadOnly = True
        Me.nmCastka.Size = New System.Drawing.Size(90, 19)
        Me.nmCastka.TabIndex = 303
        Me.nmCastka.Text = "00,00"
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 20)
        Me.Label1.TabIndex = 302
        Me.Label1.Tag = "<LS:456#>"
        Me.Label1.Text = "Částka :"
        '
        'Label9
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance4
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(12, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 20)
        Me.Label9.TabIndex = 297
        Me.Label9.Tag = "<LS:452#>"
        Me.Label9.Text = "Doklad o záloze :"
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.FullWithoutPoznamka
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(146, 12)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(320, 26)
        Me.AX_Doklad1.TabIndex = 296
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = False
        Me.AX_Doklad1.ViewInterniDoklady = False
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = False
        '
        'nmCastkaCizi
        '
        Me.nmCastkaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCastkaCizi.Location = New System.Drawing.Point(146, 68)
        Me.nmCastkaCizi.Name = "nmCastkaCizi"
        Me.nmCastkaCizi.Size = New System.Drawing.Size(90, 19)
        Me.nmCastkaCizi.TabIndex = 298
        Me.nmCastkaCizi.Text = "00,00"
        '
        'Label6
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance5
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 20)
        Me.Label6.TabIndex = 295
        Me.Label6.Tag = "<LS:454#>"
        Me.Label6.Text = "Částka cizí :"
        '
        'DT_Od
        '
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Od.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Od.DateButtons.Add(DateButton1)
        Me.DT_Od.Location = New System.Drawing.Point(146, 44)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(90, 21)
        Me.DT_Od.TabIndex = 293
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label4
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance12
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 20)
        Me.Label4.TabIndex = 290
        Me.Label4.Tag = "<LS:453#>"
        Me.Label4.Text = "Datum :"
        '
        'CboMena
        '
        Me.CboMena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMena.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboMena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboMena.Location = New System.Drawing.Point(238, 68)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(206, 19)
        Me.CboMena.TabIndex = 300
        '
        'btnCisMena
        '
        Me.btnCisMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.Image = resources.GetObject("Appearance7.Image")
        Me.btnCisMena.Appearance = Appearance11
        Me.btnCisMena.ForeColor = System.Drawing.Color.Black
        Me.btnCisMena.Location = New System.Drawing.Point(446, 68)
        Me.btnCisMena.Name = "btnCisMena"
        Me.btnCisMena.Size = New System.Drawing.Size(20, 18)
        Me.btnCisMena.TabIndex = 301
        Me.btnCisMena.TabStop = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.Location = New System.Drawing.Point(392, 299)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 288
        Me.BtnStorno.Tag = "<LS:460#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(310, 299)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 287
        Me.BtnOK.Tag = "<LS:459#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.Location = New System.Drawing.Point(6, 299)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(96, 28)
        Me.BtnPredkontace.TabIndex = 354
        Me.BtnPredkontace.Tag = "<LS:458#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'AddZaloha_Fill_Panel
        '
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.LblMena)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.BtnPredkontace)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.nmKurz)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.nmCastka)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label9)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.AX_Doklad1)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.btnCisMena)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.nmCastkaCizi)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.CboMena)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddZaloha_Fill_Panel.Controls.Add(Me.DT_Od)
        Me.AddZaloha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddZaloha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddZaloha_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddZaloha_Fill_Panel.Name = "AddZaloha_Fill_Panel"
        Me.AddZaloha_Fill_Panel.Size = New System.Drawing.Size(482, 333)
        Me.AddZaloha_Fill_Panel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 134)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(132, 20)
        Me.UltraLabel1.TabIndex = 355
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'AddZaloha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(482, 333)
        Me.Controls.Add(Me.AddZaloha_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddZaloha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:450#>"
        Me.Text = "Proúčtování zálohy"
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddZaloha_Fill_Panel.ResumeLayout(False)
        Me.AddZaloha_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents AddZaloha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
End Class
