<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddZapisPolozkaSkupina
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
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddZapisPolozkaSkupina))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.AddZapisPolozka_Fill_Panel = New System.Windows.Forms.Panel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.txtSkladovaCena = New Ixleza.Controls.ITextEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnOKRetry = New Ixleza.Controls.IStandardButton
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.LblMJednotka2 = New Ixleza.Controls.ILabel
        Me.LblMJednotka = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.nm_Mnozstvi = New Ixleza.Controls.ITextEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Nm_mnozstvi_Zapis = New Ixleza.Controls.ITextEditor
        Me.AddZapisPolozka_Fill_Panel.SuspendLayout()
        CType(Me.txtSkladovaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nm_mnozstvi_Zapis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddZapisPolozka_Fill_Panel
        '
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.txtSkladovaCena)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.Panel6)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.LblMJednotka2)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.LblMJednotka)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.Label7)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.nm_Mnozstvi)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.Label3)
        Me.AddZapisPolozka_Fill_Panel.Controls.Add(Me.Nm_mnozstvi_Zapis)
        Me.AddZapisPolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddZapisPolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddZapisPolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddZapisPolozka_Fill_Panel.Name = "AddZapisPolozka_Fill_Panel"
        Me.AddZapisPolozka_Fill_Panel.Size = New System.Drawing.Size(654, 309)
        Me.AddZapisPolozka_Fill_Panel.TabIndex = 1
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(114, 31)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(514, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance63.TextHAlignAsString = "Right"
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance63
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(416, 225)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel3.TabIndex = 433
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Skladová cena:"
        '
        'txtSkladovaCena
        '
        Me.txtSkladovaCena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance79.BorderColor = System.Drawing.Color.Silver
        Appearance79.TextHAlignAsString = "Right"
        Me.txtSkladovaCena.Appearance = Appearance79
        Me.txtSkladovaCena.AutoTranslate = True
        Me.txtSkladovaCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtSkladovaCena.Location = New System.Drawing.Point(508, 225)
        Me.txtSkladovaCena.Name = "txtSkladovaCena"
        Me.txtSkladovaCena.Size = New System.Drawing.Size(120, 19)
        Me.txtSkladovaCena.TabIndex = 4
        Me.txtSkladovaCena.Text = "0"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnOKRetry)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 265)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(654, 44)
        Me.Panel6.TabIndex = 5
        '
        'UltraLabel7
        '
        Appearance80.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance80.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance80
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(654, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(572, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:63#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(494, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = "<LS:62#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnOKRetry
        '
        Me.BtnOKRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOKRetry.Appearance = Appearance5
        Me.BtnOKRetry.AutoTranslate = True
        Me.BtnOKRetry.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOKRetry.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOKRetry.ForeColor = System.Drawing.Color.Black
        Me.BtnOKRetry.Location = New System.Drawing.Point(396, 10)
        Me.BtnOKRetry.Name = "BtnOKRetry"
        Me.BtnOKRetry.ShowOutline = False
        Me.BtnOKRetry.Size = New System.Drawing.Size(92, 25)
        Me.BtnOKRetry.TabIndex = 0
        Me.BtnOKRetry.Tag = "<LS:61#>"
        Me.BtnOKRetry.Text = "Uložit &nová"
        '
        'UltraLabel2
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance41
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(22, 202)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel2.TabIndex = 304
        Me.UltraLabel2.Tag = "<LS:56#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance14
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(114, 202)
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(514, 19)
        Me.TxtPoznamka.TabIndex = 3
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMJednotka2
        '
        Appearance60.TextHAlignAsString = "Left"
        Me.LblMJednotka2.Appearance = Appearance60
        Me.LblMJednotka2.AutoTranslate = True
        Me.LblMJednotka2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJednotka2.Location = New System.Drawing.Point(218, 114)
        Me.LblMJednotka2.Name = "LblMJednotka2"
        Me.LblMJednotka2.Size = New System.Drawing.Size(38, 20)
        Me.LblMJednotka2.TabIndex = 301
        '
        'LblMJednotka
        '
        Appearance42.TextHAlignAsString = "Left"
        Me.LblMJednotka.Appearance = Appearance42
        Me.LblMJednotka.AutoTranslate = True
        Me.LblMJednotka.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJednotka.Location = New System.Drawing.Point(218, 94)
        Me.LblMJednotka.Name = "LblMJednotka"
        Me.LblMJednotka.Size = New System.Drawing.Size(38, 18)
        Me.LblMJednotka.TabIndex = 300
        '
        'Label7
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance7
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(22, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.TabIndex = 299
        Me.Label7.Tag = "<LS:53#>"
        Me.Label7.Text = "Součet :"
        '
        'nm_Mnozstvi
        '
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.nm_Mnozstvi.Appearance = Appearance46
        Me.nm_Mnozstvi.AutoTranslate = True
        Me.nm_Mnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Mnozstvi.Location = New System.Drawing.Point(114, 114)
        Me.nm_Mnozstvi.Name = "nm_Mnozstvi"
        Me.nm_Mnozstvi.Size = New System.Drawing.Size(100, 19)
        Me.nm_Mnozstvi.TabIndex = 2
        Me.nm_Mnozstvi.Text = "0"
        '
        'Label2
        '
        Appearance47.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance47
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(22, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 18)
        Me.Label2.TabIndex = 287
        Me.Label2.Tag = "<LS:55#>"
        Me.Label2.Text = "Datum a čas :"
        '
        'LblUzivatel
        '
        Me.LblUzivatel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance48
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(114, 158)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(514, 18)
        Me.LblUzivatel.TabIndex = 288
        '
        'LblDatum
        '
        Appearance49.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance49
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(114, 178)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(514, 18)
        Me.LblDatum.TabIndex = 289
        '
        'Label1
        '
        Appearance50.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance50
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(22, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 18)
        Me.Label1.TabIndex = 286
        Me.Label1.Tag = "<LS:54#>"
        Me.Label1.Text = "Zapsal :"
        '
        'Label3
        '
        Appearance52.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance52
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(22, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Tag = "<LS:52#>"
        Me.Label3.Text = "Množství :"
        '
        'Nm_mnozstvi_Zapis
        '
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.Nm_mnozstvi_Zapis.Appearance = Appearance74
        Me.Nm_mnozstvi_Zapis.AutoTranslate = True
        Me.Nm_mnozstvi_Zapis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Nm_mnozstvi_Zapis.Location = New System.Drawing.Point(114, 92)
        Me.Nm_mnozstvi_Zapis.Name = "Nm_mnozstvi_Zapis"
        Me.Nm_mnozstvi_Zapis.Size = New System.Drawing.Size(100, 19)
        Me.Nm_mnozstvi_Zapis.TabIndex = 1
        Me.Nm_mnozstvi_Zapis.Text = "0"
        '
        'AddZapisPolozkaSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(654, 309)
        Me.Controls.Add(Me.AddZapisPolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddZapisPolozkaSkupina"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka inventury - zápis (na skupinu)"
        Me.AddZapisPolozka_Fill_Panel.ResumeLayout(False)
        Me.AddZapisPolozka_Fill_Panel.PerformLayout()
        CType(Me.txtSkladovaCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nm_mnozstvi_Zapis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AddZapisPolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtSkladovaCena As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOKRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents LblMJednotka2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJednotka As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Mnozstvi As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Nm_mnozstvi_Zapis As Ixleza.Controls.ITextEditor

End Class
