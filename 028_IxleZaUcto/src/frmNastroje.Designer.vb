<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNastroje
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkPrijateDoklady = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.chkPrijemky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkVydejky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkVydaneDoklady = New Ixleza.Controls.IStandardCheckBox()
        Me.chkFactoring = New Ixleza.Controls.IStandardCheckBox()
        Me.chkZapocty = New Ixleza.Controls.IStandardCheckBox()
        Me.chkUhrady = New Ixleza.Controls.IStandardCheckBox()
        Me.chkSmlouvy = New Ixleza.Controls.IStandardCheckBox()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkDPHPrijateDoklady = New Ixleza.Controls.IStandardCheckBox()
        Me.AxCaption1 = New Core.AXCaption()
        Me.UltraCheckEditor1 = New Ixleza.Controls.IStandardCheckBox()
        Me.chkDPHSmlouvy = New Ixleza.Controls.IStandardCheckBox()
        Me.chkDPHVydaneDoklady = New Ixleza.Controls.IStandardCheckBox()
        Me.chkOpraitKurzyDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.chkDanDokladyNaPrijatouPlatbu = New Ixleza.Controls.IStandardCheckBox()
        Me.chkProuctovaniZaloh = New Ixleza.Controls.IStandardCheckBox()
        Me.chkDPHDanDokladyNaZalohy = New Ixleza.Controls.IStandardCheckBox()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CboMesic
        '
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(97, 66)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(144, 21)
        Me.CboMesic.TabIndex = 0
        '
        'chkPrijateDoklady
        '
        Me.chkPrijateDoklady.BackColor = System.Drawing.Color.Transparent
        Me.chkPrijateDoklady.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrijateDoklady.Location = New System.Drawing.Point(97, 119)
        Me.chkPrijateDoklady.Name = "chkPrijateDoklady"
        Me.chkPrijateDoklady.Size = New System.Drawing.Size(197, 20)
        Me.chkPrijateDoklady.TabIndex = 1
        Me.chkPrijateDoklady.Tag = "<LS:341#>"
        Me.chkPrijateDoklady.Text = "Přijaté daňové doklady"
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.Location = New System.Drawing.Point(461, 530)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.ShowOutline = False
        Me.BtnStart.Size = New System.Drawing.Size(171, 47)
        Me.BtnStart.TabIndex = 3
        Me.BtnStart.Tag = "<LS:357#>"
        Me.BtnStart.Text = "Spustit přeúčtování"
        '
        'Label9
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance3
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(7, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(88, 20)
        Me.Label9.TabIndex = 317
        Me.Label9.Tag = "<LS:340#>"
        Me.Label9.Text = "Účetní rok :"
        '
        'Label10
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance4
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(7, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(88, 20)
        Me.Label10.TabIndex = 316
        Me.Label10.Tag = "<LS:339#>"
        Me.Label10.Text = "Účetní měsíc :"
        '
        'chkPrijemky
        '
        Me.chkPrijemky.BackColor = System.Drawing.Color.Transparent
        Me.chkPrijemky.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrijemky.Location = New System.Drawing.Point(97, 145)
        Me.chkPrijemky.Name = "chkPrijemky"
        Me.chkPrijemky.Size = New System.Drawing.Size(197, 20)
        Me.chkPrijemky.TabIndex = 319
        Me.chkPrijemky.Tag = "<LS:342#>"
        Me.chkPrijemky.Text = "Skladové příjemky"
        '
        'chkVydejky
        '
        Me.chkVydejky.BackColor = System.Drawing.Color.Transparent
        Me.chkVydejky.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVydejky.Location = New System.Drawing.Point(97, 199)
        Me.chkVydejky.Name = "chkVydejky"
        Me.chkVydejky.Size = New System.Drawing.Size(197, 20)
        Me.chkVydejky.TabIndex = 322
        Me.chkVydejky.Tag = "<LS:344#>"
        Me.chkVydejky.Text = "Skladové výdejky"
        '
        'chkVydaneDoklady
        '
        Me.chkVydaneDoklady.BackColor = System.Drawing.Color.Transparent
        Me.chkVydaneDoklady.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVydaneDoklady.Location = New System.Drawing.Point(97, 171)
        Me.chkVydaneDoklady.Name = "chkVydaneDoklady"
        Me.chkVydaneDoklady.Size = New System.Drawing.Size(197, 20)
        Me.chkVydaneDoklady.TabIndex = 320
        Me.chkVydaneDoklady.Tag = "<LS:343#>"
        Me.chkVydaneDoklady.Text = "Vydané daňové doklady"
        '
        'chkFactoring
        '
        Me.chkFactoring.BackColor = System.Drawing.Color.Transparent
        Me.chkFactoring.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFactoring.Location = New System.Drawing.Point(119, 277)
        Me.chkFactoring.Name = "chkFactoring"
        Me.chkFactoring.Size = New System.Drawing.Size(175, 20)
        Me.chkFactoring.TabIndex = 323
        Me.chkFactoring.Tag = "<LS:347#>"
        Me.chkFactoring.Text = "Factoring"
        '
        'chkZapocty
        '
        Me.chkZapocty.BackColor = System.Drawing.Color.Transparent
        Me.chkZapocty.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZapocty.Location = New System.Drawing.Point(119, 303)
        Me.chkZapocty.Name = "chkZapocty"
        Me.chkZapocty.Size = New System.Drawing.Size(175, 20)
        Me.chkZapocty.TabIndex = 324
        Me.chkZapocty.Tag = "<LS:348#>"
        Me.chkZapocty.Text = "Zápočty"
        '
        'chkUhrady
        '
        Me.chkUhrady.BackColor = System.Drawing.Color.Transparent
        Me.chkUhrady.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkUhrady.Location = New System.Drawing.Point(97, 225)
        Me.chkUhrady.Name = "chkUhrady"
        Me.chkUhrady.Size = New System.Drawing.Size(254, 20)
        Me.chkUhrady.TabIndex = 325
        Me.chkUhrady.Tag = "<LS:345#>"
        Me.chkUhrady.Text = "Úhrady"
        '
        'chkSmlouvy
        '
        Me.chkSmlouvy.BackColor = System.Drawing.Color.Transparent
        Me.chkSmlouvy.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSmlouvy.Location = New System.Drawing.Point(119, 329)
        Me.chkSmlouvy.Name = "chkSmlouvy"
        Me.chkSmlouvy.Size = New System.Drawing.Size(175, 20)
        Me.chkSmlouvy.TabIndex = 326
        Me.chkSmlouvy.Tag = "<LS:349#>"
        Me.chkSmlouvy.Text = "Smlouvy"
        '
        'cboRok
        '
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok.Location = New System.Drawing.Point(97, 92)
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(144, 21)
        Me.cboRok.TabIndex = 330
        '
        'chkDPHPrijateDoklady
        '
        Me.chkDPHPrijateDoklady.Location = New System.Drawing.Point(319, 119)
        Me.chkDPHPrijateDoklady.Name = "chkDPHPrijateDoklady"
        Me.chkDPHPrijateDoklady.Size = New System.Drawing.Size(313, 20)
        Me.chkDPHPrijateDoklady.TabIndex = 331
        Me.chkDPHPrijateDoklady.Tag = "<LS:353#>"
        Me.chkDPHPrijateDoklady.Text = "Přeúčtovat DPH"
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Nástroje účetnictví"
        Me.AxCaption1.Description = "Pomocí těchto nástrojů je možné zpětně vytvářet a opravovat účetní záznamy v syst" & _
            "ému."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Ucto.My.Resources.Resources.wi0054_48
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(644, 75)
        Me.AxCaption1.TabIndex = 2
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(97, 251)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(238, 20)
        Me.UltraCheckEditor1.TabIndex = 332
        Me.UltraCheckEditor1.Tag = "<LS:346#>"
        Me.UltraCheckEditor1.Text = "Ostatní doklady"
        '
        'chkDPHSmlouvy
        '
        Me.chkDPHSmlouvy.Location = New System.Drawing.Point(320, 329)
        Me.chkDPHSmlouvy.Name = "chkDPHSmlouvy"
        Me.chkDPHSmlouvy.Size = New System.Drawing.Size(154, 20)
        Me.chkDPHSmlouvy.TabIndex = 333
        Me.chkDPHSmlouvy.Tag = "<LS:355#>"
        Me.chkDPHSmlouvy.Text = "Přeúčtovat DPH"
        '
        'chkDPHVydaneDoklady
        '
        Me.chkDPHVydaneDoklady.Location = New System.Drawing.Point(320, 171)
        Me.chkDPHVydaneDoklady.Name = "chkDPHVydaneDoklady"
        Me.chkDPHVydaneDoklady.Size = New System.Drawing.Size(313, 20)
        Me.chkDPHVydaneDoklady.TabIndex = 334
        Me.chkDPHVydaneDoklady.Tag = "<LS:354#>"
        Me.chkDPHVydaneDoklady.Text = "Přeúčtovat DPH"
        '
        'chkOpraitKurzyDPH
        '
        Me.chkOpraitKurzyDPH.Location = New System.Drawing.Point(278, 67)
        Me.chkOpraitKurzyDPH.Name = "chkOpraitKurzyDPH"
        Me.chkOpraitKurzyDPH.Size = New System.Drawing.Size(292, 20)
        Me.chkOpraitKurzyDPH.TabIndex = 335
        Me.chkOpraitKurzyDPH.Tag = "<LS:352#>"
        Me.chkOpraitKurzyDPH.Text = "Aktualizovat denní kurzy pro DPH (dle ČNB)"
        '
        'chkDanDokladyNaPrijatouPlatbu
        '
        Me.chkDanDokladyNaPrijatouPlatbu.BackColor = System.Drawing.Color.Transparent
        Me.chkDanDokladyNaPrijatouPlatbu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDanDokladyNaPrijatouPlatbu.Location = New System.Drawing.Point(97, 376)
        Me.chkDanDokladyNaPrijatouPlatbu.Name = "chkDanDokladyNaPrijatouPlatbu"
        Me.chkDanDokladyNaPrijatouPlatbu.Size = New System.Drawing.Size(323, 20)
        Me.chkDanDokladyNaPrijatouPlatbu.TabIndex = 336
        Me.chkDanDokladyNaPrijatouPlatbu.Tag = "<LS:350#>"
        Me.chkDanDokladyNaPrijatouPlatbu.Text = "Daňové doklady na přijatou platbu"
        '
        'chkProuctovaniZaloh
        '
        Me.chkProuctovaniZaloh.BackColor = System.Drawing.Color.Transparent
        Me.chkProuctovaniZaloh.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkProuctovaniZaloh.Location = New System.Drawing.Point(97, 402)
        Me.chkProuctovaniZaloh.Name = "chkProuctovaniZaloh"
        Me.chkProuctovaniZaloh.Size = New System.Drawing.Size(323, 20)
        Me.chkProuctovaniZaloh.TabIndex = 337
        Me.chkProuctovaniZaloh.Tag = "<LS:351#>"
        Me.chkProuctovaniZaloh.Text = "Prúčtování zálohových faktur"
        '
        'chkDPHDanDokladyNaZalohy
        '
        Me.chkDPHDanDokladyNaZalohy.Location = New System.Drawing.Point(320, 376)
        Me.chkDPHDanDokladyNaZalohy.Name = "chkDPHDanDokladyNaZalohy"
        Me.chkDPHDanDokladyNaZalohy.Size = New System.Drawing.Size(154, 20)
        Me.chkDPHDanDokladyNaZalohy.TabIndex = 338
        Me.chkDPHDanDokladyNaZalohy.Tag = "<LS:356#>"
        Me.chkDPHDanDokladyNaZalohy.Text = "Přeúčtovat DPH"
        '
        'frmNastroje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 589)
        Me.Controls.Add(Me.chkDPHDanDokladyNaZalohy)
        Me.Controls.Add(Me.chkProuctovaniZaloh)
        Me.Controls.Add(Me.chkDanDokladyNaPrijatouPlatbu)
        Me.Controls.Add(Me.chkOpraitKurzyDPH)
        Me.Controls.Add(Me.chkDPHVydaneDoklady)
        Me.Controls.Add(Me.chkDPHSmlouvy)
        Me.Controls.Add(Me.UltraCheckEditor1)
        Me.Controls.Add(Me.chkSmlouvy)
        Me.Controls.Add(Me.chkZapocty)
        Me.Controls.Add(Me.chkFactoring)
        Me.Controls.Add(Me.chkVydejky)
        Me.Controls.Add(Me.chkVydaneDoklady)
        Me.Controls.Add(Me.chkPrijateDoklady)
        Me.Controls.Add(Me.chkPrijemky)
        Me.Controls.Add(Me.chkDPHPrijateDoklady)
        Me.Controls.Add(Me.cboRok)
        Me.Controls.Add(Me.chkUhrady)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.CboMesic)
        Me.Name = "frmNastroje"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:338#>"
        Me.Text = "Účetnictví - nástroje"
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPrijateDoklady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents chkPrijemky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkVydejky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkVydaneDoklady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFactoring As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkZapocty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkUhrady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSmlouvy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkDPHPrijateDoklady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraCheckEditor1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDPHSmlouvy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDPHVydaneDoklady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkOpraitKurzyDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDanDokladyNaPrijatouPlatbu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkProuctovaniZaloh As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDPHDanDokladyNaZalohy As Ixleza.Controls.IStandardCheckBox
End Class
