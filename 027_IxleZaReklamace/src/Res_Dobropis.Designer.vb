<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Res_Dobropis
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblCastka As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumVystaveni As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumOdeslani As Ixleza.Controls.ILabel
    Friend WithEvents LblZpusobProplaceni As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumPrijetiDobrop As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumProplaceni As Ixleza.Controls.ILabel
    Friend WithEvents LblZpusobOdeslaniDobropisu As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents Res_Dobropis_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents Btn_Zrusit As Ixleza.Controls.IStandardButton
    Friend WithEvents Btn_Otevrit As Ixleza.Controls.IStandardButton
    Friend WithEvents Btn_Vybrat As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance, Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance4 = New Infragistics.Win.Appearance()
        Appearance3 = New Infragistics.Win.Appearance()
        Me.LblZpusobOdeslaniDobropisu = New Ixleza.Controls.ILabel()
        Me.LblDatumVystaveni = New Ixleza.Controls.ILabel()
        Me.LblCastka = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.LblDatumOdeslani = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblDatumProplaceni = New Ixleza.Controls.ILabel()
        Me.LblDatumPrijetiDobrop = New Ixleza.Controls.ILabel()
        Me.LblZpusobProplaceni = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Res_Dobropis_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.Btn_Vybrat = New Ixleza.Controls.IStandardButton()
        Me.Btn_Otevrit = New Ixleza.Controls.IStandardButton()
        Me.Btn_Zrusit = New Ixleza.Controls.IStandardButton()
        Me.Res_Dobropis_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblZpusobOdeslaniDobropisu
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.LblZpusobOdeslaniDobropisu.Appearance = Appearance1
        Me.LblZpusobOdeslaniDobropisu.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZpusobOdeslaniDobropisu.Location = New System.Drawing.Point(165, 80)
        Me.LblZpusobOdeslaniDobropisu.Name = "LblZpusobOdeslaniDobropisu"
        Me.LblZpusobOdeslaniDobropisu.Size = New System.Drawing.Size(334, 18)
        Me.LblZpusobOdeslaniDobropisu.TabIndex = 345
        '
        'LblDatumVystaveni
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblDatumVystaveni.Appearance = Appearance2
        Me.LblDatumVystaveni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumVystaveni.Location = New System.Drawing.Point(165, 40)
        Me.LblDatumVystaveni.Name = "LblDatumVystaveni"
        Me.LblDatumVystaveni.Size = New System.Drawing.Size(116, 18)
        Me.LblDatumVystaveni.TabIndex = 344
        '
        'LblCastka
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.LblCastka.Appearance = Appearance5
        Me.LblCastka.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCastka.Location = New System.Drawing.Point(165, 100)
        Me.LblCastka.Name = "LblCastka"
        Me.LblCastka.Size = New System.Drawing.Size(116, 18)
        Me.LblCastka.TabIndex = 341
        '
        'Label3
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance6
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(13, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 18)
        Me.Label3.TabIndex = 340
        Me.Label3.Tag = "<LS:126#>"
        Me.Label3.Text = "Částka :"
        '
        'Label2
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance7
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(13, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 18)
        Me.Label2.TabIndex = 339
        Me.Label2.Tag = "<LS:125#>"
        Me.Label2.Text = "Způsob odeslání :"
        '
        'Label1
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance8
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 18)
        Me.Label1.TabIndex = 338
        Me.Label1.Tag = "<LS:136#>"
        Me.Label1.Text = "Datum odeslání :"
        '
        'Label11
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance9
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(13, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 18)
        Me.Label11.TabIndex = 331
        Me.Label11.Tag = "<LS:123#>"
        Me.Label11.Text = "Číslo dobropisu :"
        '
        'Label9
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance10
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(13, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 18)
        Me.Label9.TabIndex = 332
        Me.Label9.Tag = "<LS:124#>"
        Me.Label9.Text = "Datum vystavení :"
        '
        'LblDatumOdeslani
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.LblDatumOdeslani.Appearance = Appearance11
        Me.LblDatumOdeslani.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumOdeslani.Location = New System.Drawing.Point(165, 60)
        Me.LblDatumOdeslani.Name = "LblDatumOdeslani"
        Me.LblDatumOdeslani.Size = New System.Drawing.Size(116, 18)
        Me.LblDatumOdeslani.TabIndex = 346
        '
        'Label4
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance12
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(15, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 18)
        Me.Label4.TabIndex = 340
        Me.Label4.Tag = "<LS:131#>"
        Me.Label4.Text = "Datum přijetí dobrop. :"
        '
        'LblDatumProplaceni
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.LblDatumProplaceni.Appearance = Appearance13
        Me.LblDatumProplaceni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumProplaceni.Location = New System.Drawing.Point(165, 172)
        Me.LblDatumProplaceni.Name = "LblDatumProplaceni"
        Me.LblDatumProplaceni.Size = New System.Drawing.Size(116, 18)
        Me.LblDatumProplaceni.TabIndex = 349
        '
        'LblDatumPrijetiDobrop
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.LblDatumPrijetiDobrop.Appearance = Appearance14
        Me.LblDatumPrijetiDobrop.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumPrijetiDobrop.Location = New System.Drawing.Point(165, 152)
        Me.LblDatumPrijetiDobrop.Name = "LblDatumPrijetiDobrop"
        Me.LblDatumPrijetiDobrop.Size = New System.Drawing.Size(116, 18)
        Me.LblDatumPrijetiDobrop.TabIndex = 348
        '
        'LblZpusobProplaceni
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.LblZpusobProplaceni.Appearance = Appearance15
        Me.LblZpusobProplaceni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZpusobProplaceni.Location = New System.Drawing.Point(165, 192)
        Me.LblZpusobProplaceni.Name = "LblZpusobProplaceni"
        Me.LblZpusobProplaceni.Size = New System.Drawing.Size(340, 18)
        Me.LblZpusobProplaceni.TabIndex = 347
        '
        'Label6
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance16
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(15, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 18)
        Me.Label6.TabIndex = 346
        Me.Label6.Tag = "<LS:133#>"
        Me.Label6.Text = "Způsob proplacení :"
        '
        'Label5
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance17
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(15, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 18)
        Me.Label5.TabIndex = 342
        Me.Label5.Tag = "<LS:132#>"
        Me.Label5.Text = "Datum proplacení dobrop. :"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(437, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 327
        Me.BtnCancel.Tag = "<LS:135#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(359, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 326
        Me.BtnOK.Tag = "<LS:134#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Res_Dobropis_Fill_Panel
        '
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblZpusobOdeslaniDobropisu)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label4)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblDatumVystaveni)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblDatumProplaceni)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblCislo)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblDatumPrijetiDobrop)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblCastka)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label3)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblZpusobProplaceni)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label2)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label5)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label1)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label6)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label11)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Label9)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Btn_Zrusit)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.LblDatumOdeslani)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Btn_Otevrit)
        Me.Res_Dobropis_Fill_Panel.Controls.Add(Me.Btn_Vybrat)
        Me.Res_Dobropis_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Res_Dobropis_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Res_Dobropis_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Res_Dobropis_Fill_Panel.Name = "Res_Dobropis_Fill_Panel"
        Me.Res_Dobropis_Fill_Panel.Size = New System.Drawing.Size(518, 233)
        Me.Res_Dobropis_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 233)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(518, 44)
        Me.Panel6.TabIndex = 428
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(518, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = CType(0, Infragistics.Win.TextRenderingMode)
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'LblCislo
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance3
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Location = New System.Drawing.Point(165, 20)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(116, 18)
        Me.LblCislo.TabIndex = 342
        '
        'Btn_Vybrat
        '
        Me.Btn_Vybrat.Location = New System.Drawing.Point(301, 20)
        Me.Btn_Vybrat.Name = "Btn_Vybrat"
        Me.Btn_Vybrat.ShowOutline = False
        Me.Btn_Vybrat.Size = New System.Drawing.Size(64, 24)
        Me.Btn_Vybrat.TabIndex = 323
        Me.Btn_Vybrat.Tag = "<LS:127#>"
        Me.Btn_Vybrat.Text = "Vybrat"
        '
        'Btn_Otevrit
        '
        Me.Btn_Otevrit.Location = New System.Drawing.Point(367, 20)
        Me.Btn_Otevrit.Name = "Btn_Otevrit"
        Me.Btn_Otevrit.ShowOutline = False
        Me.Btn_Otevrit.Size = New System.Drawing.Size(64, 24)
        Me.Btn_Otevrit.TabIndex = 326
        Me.Btn_Otevrit.Tag = "<LS:128#>"
        Me.Btn_Otevrit.Text = "Otevřít"
        '
        'Btn_Zrusit
        '
        Me.Btn_Zrusit.Location = New System.Drawing.Point(435, 20)
        Me.Btn_Zrusit.Name = "Btn_Zrusit"
        Me.Btn_Zrusit.ShowOutline = False
        Me.Btn_Zrusit.Size = New System.Drawing.Size(64, 24)
        Me.Btn_Zrusit.TabIndex = 327
        Me.Btn_Zrusit.Tag = "<LS:129#>"
        Me.Btn_Zrusit.Text = "Zrušit"
        '
        'Res_Dobropis
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(518, 277)
        Me.Controls.Add(Me.Res_Dobropis_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Res_Dobropis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:121#>"
        Me.Text = "Řešení dobropisem"
        Me.Res_Dobropis_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
