<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Nm_mnozstvi As Ixleza.Controls.ITextEditor
    Friend WithEvents LblSkladCislo As Ixleza.Controls.ILabel
    Friend WithEvents Lbl_MJ_Skladem As Ixleza.Controls.ILabel
    Friend WithEvents Lbl_MJ_Rozdil As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents LblNazev As Ixleza.Controls.ILabel
    Friend WithEvents EditPolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolozka))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblSkladCislo = New Ixleza.Controls.ILabel()
        Me.Lbl_MJ_Skladem = New Ixleza.Controls.ILabel()
        Me.Lbl_MJ_Rozdil = New Ixleza.Controls.ILabel()
        Me.Nm_mnozstvi = New Ixleza.Controls.ITextEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.LblNazev = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.EditPolozka_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.Nm_mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditPolozka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.Location = New System.Drawing.Point(6, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:2#>"
        Me.Label1.Text = "Skladové číslo :"
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.Location = New System.Drawing.Point(6, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:4#>"
        Me.Label2.Text = "Množství skladem :"
        '
        'Label3
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance3
        Me.Label3.Location = New System.Drawing.Point(6, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:5#>"
        Me.Label3.Text = "Množství skutečné :"
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.Location = New System.Drawing.Point(6, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Tag = "<LS:6#>"
        Me.Label4.Text = "Rozdíl :"
        '
        'LblSkladCislo
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.LblSkladCislo.Appearance = Appearance5
        Me.LblSkladCislo.Location = New System.Drawing.Point(178, 4)
        Me.LblSkladCislo.Name = "LblSkladCislo"
        Me.LblSkladCislo.Size = New System.Drawing.Size(180, 18)
        Me.LblSkladCislo.TabIndex = 4
        Me.LblSkladCislo.Text = "0"
        '
        'Lbl_MJ_Skladem
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.Lbl_MJ_Skladem.Appearance = Appearance6
        Me.Lbl_MJ_Skladem.Location = New System.Drawing.Point(178, 48)
        Me.Lbl_MJ_Skladem.Name = "Lbl_MJ_Skladem"
        Me.Lbl_MJ_Skladem.Size = New System.Drawing.Size(70, 18)
        Me.Lbl_MJ_Skladem.TabIndex = 5
        Me.Lbl_MJ_Skladem.Text = "0"
        '
        'Lbl_MJ_Rozdil
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.Lbl_MJ_Rozdil.Appearance = Appearance7
        Me.Lbl_MJ_Rozdil.Location = New System.Drawing.Point(178, 92)
        Me.Lbl_MJ_Rozdil.Name = "Lbl_MJ_Rozdil"
        Me.Lbl_MJ_Rozdil.Size = New System.Drawing.Size(70, 18)
        Me.Lbl_MJ_Rozdil.TabIndex = 6
        Me.Lbl_MJ_Rozdil.Text = "0"
        '
        'Nm_mnozstvi
        '
        Me.Nm_mnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Nm_mnozstvi.Location = New System.Drawing.Point(176, 68)
        Me.Nm_mnozstvi.Name = "Nm_mnozstvi"
        Me.Nm_mnozstvi.Size = New System.Drawing.Size(72, 19)
        Me.Nm_mnozstvi.TabIndex = 7
        Me.Nm_mnozstvi.Text = "0"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(270, 142)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 283
        Me.BtnStorno.Tag = "<LS:8#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance8
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(176, 142)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 282
        Me.BtnOK.Tag = "<LS:7#>"
        Me.BtnOK.Text = "Uložit"
        '
        'LblNazev
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.LblNazev.Appearance = Appearance9
        Me.LblNazev.Location = New System.Drawing.Point(178, 26)
        Me.LblNazev.Name = "LblNazev"
        Me.LblNazev.Size = New System.Drawing.Size(180, 18)
        Me.LblNazev.TabIndex = 285
        Me.LblNazev.Text = "0"
        '
        'Label6
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance10
        Me.Label6.Location = New System.Drawing.Point(6, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 18)
        Me.Label6.TabIndex = 284
        Me.Label6.Tag = "<LS:3#>"
        Me.Label6.Text = "Název položky :"
        '
        'EditPolozka_Fill_Panel
        '
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.LblNazev)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Label6)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Nm_mnozstvi)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Lbl_MJ_Rozdil)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Lbl_MJ_Skladem)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.LblSkladCislo)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Label4)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Label3)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Label2)
        Me.EditPolozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.EditPolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditPolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditPolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.EditPolozka_Fill_Panel.Name = "EditPolozka_Fill_Panel"
        Me.EditPolozka_Fill_Panel.Size = New System.Drawing.Size(364, 176)
        Me.EditPolozka_Fill_Panel.TabIndex = 0
        '
        'EditPolozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(364, 176)
        Me.Controls.Add(Me.EditPolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "EditPolozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Položka inventury"
        CType(Me.Nm_mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditPolozka_Fill_Panel.ResumeLayout(False)
        Me.EditPolozka_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
