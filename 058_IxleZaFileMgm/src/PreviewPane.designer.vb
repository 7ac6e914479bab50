<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreviewPane
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblSlozka = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblSifrovani = New Ixleza.Controls.ILabel()
        Me.LblZalohy = New Ixleza.Controls.ILabel()
        Me.LblVelikost = New Ixleza.Controls.ILabel()
        Me.LblVlozeno = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnVlastnosti = New Ixleza.Controls.IStandardButton()
        Me.btnOtevrit = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblVlastnik = New Ixleza.Controls.ILabel()
        Me.LblTyp = New Ixleza.Controls.ILabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ImageIcon = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel3)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Controls.Add(Me.Panel1)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.UltraLabel2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(660, 253)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel8, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel8.TabIndex = 49
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblSlozka)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(85, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(415, 16)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 51
        '
        'LblSlozka
        '
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblSlozka.Appearance = Appearance1
        Me.LblSlozka.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSlozka.Location = New System.Drawing.Point(0, 0)
        Me.LblSlozka.Name = "LblSlozka"
        Me.LblSlozka.Size = New System.Drawing.Size(282, 16)
        Me.LblSlozka.TabIndex = 42
        Me.LblSlozka.Text = "Složka : Dokumenty\test"
        Me.LblSlozka.WrapText = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblSifrovani)
        Me.Panel2.Controls.Add(Me.LblZalohy)
        Me.Panel2.Controls.Add(Me.LblVelikost)
        Me.Panel2.Controls.Add(Me.LblVlozeno)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(85, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(415, 16)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 50
        '
        'LblSifrovani
        '
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblSifrovani.Appearance = Appearance2
        Me.LblSifrovani.AutoSize = True
        Me.LblSifrovani.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSifrovani.Location = New System.Drawing.Point(275, 0)
        Me.LblSifrovani.Name = "LblSifrovani"
        Me.LblSifrovani.Size = New System.Drawing.Size(73, 16)
        Me.LblSifrovani.TabIndex = 43
        Me.LblSifrovani.Text = "Šifrování : NE"
        Me.LblSifrovani.WrapText = False
        '
        'LblZalohy
        '
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblZalohy.Appearance = Appearance3
        Me.LblZalohy.AutoSize = True
        Me.LblZalohy.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblZalohy.Location = New System.Drawing.Point(212, 0)
        Me.LblZalohy.Name = "LblZalohy"
        Me.LblZalohy.Size = New System.Drawing.Size(63, 16)
        Me.LblZalohy.TabIndex = 44
        Me.LblZalohy.Text = "Zálohy : NE"
        Me.LblZalohy.WrapText = False
        '
        'LblVelikost
        '
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblVelikost.Appearance = Appearance4
        Me.LblVelikost.AutoSize = True
        Me.LblVelikost.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblVelikost.Location = New System.Drawing.Point(142, 0)
        Me.LblVelikost.Name = "LblVelikost"
        Me.LblVelikost.Size = New System.Drawing.Size(70, 16)
        Me.LblVelikost.TabIndex = 42
        Me.LblVelikost.Text = "Velikost 0 kB"
        Me.LblVelikost.WrapText = False
        '
        'LblVlozeno
        '
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblVlozeno.Appearance = Appearance5
        Me.LblVlozeno.AutoSize = True
        Me.LblVlozeno.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblVlozeno.Location = New System.Drawing.Point(0, 0)
        Me.LblVlozeno.Name = "LblVlozeno"
        Me.LblVlozeno.Size = New System.Drawing.Size(142, 16)
        Me.LblVlozeno.TabIndex = 43
        Me.LblVlozeno.Text = "Datum vložení : 00.00.0000"
        Me.LblVlozeno.WrapText = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnVlastnosti)
        Me.Panel5.Controls.Add(Me.btnOtevrit)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(500, 41)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(160, 212)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel5.TabIndex = 53
        '
        'btnVlastnosti
        '
        Me.btnVlastnosti.Location = New System.Drawing.Point(84, 3)
        Me.btnVlastnosti.Name = "btnVlastnosti"
        Me.btnVlastnosti.ShowFocusRect = False
        Me.btnVlastnosti.ShowOutline = False
        Me.btnVlastnosti.Size = New System.Drawing.Size(72, 29)
        Me.btnVlastnosti.TabIndex = 1
        Me.btnVlastnosti.Tag = "<LS:88#>"
        Me.btnVlastnosti.Text = "Vlastnosti"
        '
        'btnOtevrit
        '
        Me.btnOtevrit.Location = New System.Drawing.Point(6, 3)
        Me.btnOtevrit.Name = "btnOtevrit"
        Me.btnOtevrit.ShowFocusRect = False
        Me.btnOtevrit.ShowOutline = False
        Me.btnOtevrit.Size = New System.Drawing.Size(72, 29)
        Me.btnOtevrit.TabIndex = 0
        Me.btnOtevrit.Tag = "<LS:87#>"
        Me.btnOtevrit.Text = "Otevřít"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblVlastnik)
        Me.Panel1.Controls.Add(Me.LblTyp)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(85, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 16)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 49
        '
        'LblVlastnik
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblVlastnik.Appearance = Appearance6
        Me.LblVlastnik.AutoSize = True
        Me.LblVlastnik.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblVlastnik.Location = New System.Drawing.Point(133, 0)
        Me.LblVlastnik.Name = "LblVlastnik"
        Me.LblVlastnik.Size = New System.Drawing.Size(134, 16)
        Me.LblVlastnik.TabIndex = 42
        Me.LblVlastnik.Text = "Vlastník : Jméno vlastníka"
        Me.LblVlastnik.WrapText = False
        '
        'LblTyp
        '
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblTyp.Appearance = Appearance7
        Me.LblTyp.AutoSize = True
        Me.LblTyp.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblTyp.Location = New System.Drawing.Point(0, 0)
        Me.LblTyp.Name = "LblTyp"
        Me.LblTyp.Size = New System.Drawing.Size(133, 16)
        Me.LblTyp.TabIndex = 42
        Me.LblTyp.Text = "Typ souboru : Soubor .xls"
        Me.LblTyp.WrapText = False
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(85, 1)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(575, 24)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = "<LS:89#>"
        Me.Label4.Text = "Informace o souboru"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ImageIcon)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(85, 252)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel4.TabIndex = 52
        '
        'ImageIcon
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.ImageIcon.Appearance = Appearance8
        Me.ImageIcon.BorderShadowColor = System.Drawing.Color.Empty
        Me.ImageIcon.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ImageIcon.Location = New System.Drawing.Point(5, 5)
        Me.ImageIcon.Name = "ImageIcon"
        Me.ImageIcon.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.ImageIcon.Size = New System.Drawing.Size(74, 67)
        Me.ImageIcon.TabIndex = 0
        Me.ImageIcon.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ImageIcon.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(660, 1)
        Me.UltraLabel2.TabIndex = 11
        '
        'PreviewPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Controls.Add(Me.Panel8)
        Me.Name = "PreviewPane"
        Me.Size = New System.Drawing.Size(660, 253)
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents LblSlozka As Ixleza.Controls.ILabel
    Friend WithEvents LblVlastnik As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblVelikost As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblTyp As Ixleza.Controls.ILabel
    Friend WithEvents LblVlozeno As Ixleza.Controls.ILabel
    Friend WithEvents LblZalohy As Ixleza.Controls.ILabel
    Friend WithEvents LblSifrovani As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ImageIcon As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnVlastnosti As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOtevrit As Ixleza.Controls.IStandardButton
End Class
