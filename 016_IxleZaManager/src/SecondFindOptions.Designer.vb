<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecondFindOptions
    Inherits Ixleza.Controls.IForm

    'Form spouští metodu Dispose k vyčištění seznamu součástí.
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

    'Obsahuje součásti Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: následující procedura je vyžadována Návrhářem formulářů systému Windows
    'Může být upravována pomocí Návrháře formulářů systému Windows.  
    'Neupravovat pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SecondFindOptions))
        Appearance3 = New Infragistics.Win.Appearance
        Appearance4 = New Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance
        Appearance9 = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.btnMinicross = New Ixleza.Controls.IStandardButton
        Me.btnCross = New Ixleza.Controls.IStandardButton
        Me.btnTecDoc = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.btnAddSkupina = New Ixleza.Controls.IStandardButton
        Me.AxCaption1 = New Core.AXCaption
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 345)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(604, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel14
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel14.Appearance = Appearance1
        Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(604, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2000ToolbarButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(521, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Storno"
        '
        'btnMinicross
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.btnMinicross.Appearance = Appearance2
        Me.btnMinicross.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2000ToolbarButton
        Me.btnMinicross.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMinicross.Location = New System.Drawing.Point(35, 144)
        Me.btnMinicross.Name = "btnMinicross"
        Me.btnMinicross.Padding = New System.Drawing.Size(5, 0)
        Me.btnMinicross.Size = New System.Drawing.Size(224, 39)
        Me.btnMinicross.TabIndex = 1
        Me.btnMinicross.Tag = "<LS:143#>"
        Me.btnMinicross.Text = "Minicross (převodník dodavatele)"
        '
        'btnCross
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btnCross.Appearance = Appearance3
        Me.btnCross.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2000ToolbarButton
        Me.btnCross.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCross.Location = New System.Drawing.Point(35, 83)
        Me.btnCross.Name = "btnCross"
        Me.btnCross.Padding = New System.Drawing.Size(5, 0)
        Me.btnCross.ShowOutline = False
        Me.btnCross.Size = New System.Drawing.Size(224, 39)
        Me.btnCross.TabIndex = 0
        Me.btnCross.Tag = "<LS:142#>"
        Me.btnCross.Text = "Cross (převodník čísel výrobců)"
        '
        'btnTecDoc
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.btnTecDoc.Appearance = Appearance4
        Me.btnTecDoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2000ToolbarButton
        Me.btnTecDoc.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTecDoc.Location = New System.Drawing.Point(35, 208)
        Me.btnTecDoc.Name = "btnTecDoc"
        Me.btnTecDoc.Padding = New System.Drawing.Size(5, 0)
        Me.btnTecDoc.ShowOutline = False
        Me.btnTecDoc.Size = New System.Drawing.Size(224, 39)
        Me.btnTecDoc.TabIndex = 2
        Me.btnTecDoc.Tag = "<LS:144#>"
        Me.btnTecDoc.Text = "TecDoc systém"
        '
        'UltraLabel1
        '
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.Location = New System.Drawing.Point(265, 144)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(290, 39)
        Me.UltraLabel1.TabIndex = 434
        Me.UltraLabel1.Tag = "<LS:146#>"
        Me.UltraLabel1.Text = "Systém se pokusí vyhledat požadované číslo nebo název v převodnících dodavatelů (" & _
            "minicorssech)."
        '
        'UltraLabel2
        '
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.Location = New System.Drawing.Point(265, 83)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(290, 39)
        Me.UltraLabel2.TabIndex = 435
        Me.UltraLabel2.Tag = "<LS:145#>"
        Me.UltraLabel2.Text = "Systém se pokusí vyhledat požadované číslo v převodníku čísel výrobců (crossu)."
        '
        'UltraLabel3
        '
        Appearance7.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.Location = New System.Drawing.Point(266, 208)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(290, 39)
        Me.UltraLabel3.TabIndex = 436
        Me.UltraLabel3.Tag = "<LS:147#>"
        Me.UltraLabel3.Text = "Systém se pokusí vyhledat požadované číslo pomocí databáze systému TecDoc."
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.FontData.ItalicAsString = "False"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance8
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel13.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel13.Location = New System.Drawing.Point(81, 276)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(268, 25)
        Me.UltraLabel13.TabIndex = 439
        Me.UltraLabel13.Tag = "<LS:148#>"
        Me.UltraLabel13.Text = "další možnosti :"
        '
        'btnAddSkupina
        '
        Appearance9.Image = Global.IxleZa.Manager.My.Resources.Resources._New
        Me.btnAddSkupina.Appearance = Appearance9
        Me.btnAddSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2000ToolbarButton
        Me.btnAddSkupina.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAddSkupina.Location = New System.Drawing.Point(355, 276)
        Me.btnAddSkupina.Name = "btnAddSkupina"
        Me.btnAddSkupina.Padding = New System.Drawing.Size(5, 0)
        Me.btnAddSkupina.ShowOutline = False
        Me.btnAddSkupina.Size = New System.Drawing.Size(185, 35)
        Me.btnAddSkupina.TabIndex = 438
        Me.btnAddSkupina.Tag = ""
        Me.btnAddSkupina.Text = "Nová karta skupiny (Insert)"
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Nenalezeno : Další možnosti hledání"
        Me.AxCaption1.Description = "Nabídka dalších možností hledání v systému."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Manager.My.Resources.Resources.Search
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(604, 60)
        Me.AxCaption1.TabIndex = 437
        '
        'SecondFindOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(604, 389)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraLabel13)
        Me.Controls.Add(Me.btnAddSkupina)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.btnTecDoc)
        Me.Controls.Add(Me.btnCross)
        Me.Controls.Add(Me.btnMinicross)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "SecondFindOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Další možnosti hledání"
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents btnMinicross As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCross As Ixleza.Controls.IStandardButton
    Friend WithEvents btnTecDoc As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents btnAddSkupina As Ixleza.Controls.IStandardButton
End Class
