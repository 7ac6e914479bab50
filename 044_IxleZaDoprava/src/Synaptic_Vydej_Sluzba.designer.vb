<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Vydej_Sluzba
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Vydej_Sluzba))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.mn_Add = New System.Windows.Forms.MenuItem()
        Me.pn_1 = New System.Windows.Forms.Panel()
        Me.LblNazev = New Ixleza.Controls.ILabel()
        Me.BtnFind = New Ixleza.Controls.IStandardButton()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.BtnOpenAK = New Ixleza.Controls.IStandardButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnAdd = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.TxtKodZbozi = New Ixleza.Controls.ITextEditor()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.BtnZrusit = New Ixleza.Controls.IStandardButton()
        Me.LblHledat = New Ixleza.Controls.ILabel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pn_1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mn_Add
        '
        Me.mn_Add.Index = -1
        Me.mn_Add.Text = "Přidat"
        '
        'pn_1
        '
        Me.pn_1.Controls.Add(Me.LblNazev)
        Me.pn_1.Controls.Add(Me.BtnFind)
        Me.pn_1.Controls.Add(Me.Panel17)
        Me.pn_1.Controls.Add(Me.BtnOpenAK)
        Me.pn_1.Controls.Add(Me.Panel3)
        Me.pn_1.Controls.Add(Me.BtnAdd)
        Me.pn_1.Controls.Add(Me.Label3)
        Me.pn_1.Controls.Add(Me.TxtKodZbozi)
        Me.pn_1.Controls.Add(Me.Panel18)
        Me.pn_1.Controls.Add(Me.BtnZrusit)
        Me.pn_1.Controls.Add(Me.LblHledat)
        Me.pn_1.Controls.Add(Me.Panel19)
        Me.pn_1.Controls.Add(Me.Panel21)
        Me.pn_1.Controls.Add(Me.Panel5)
        Me.pn_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_1.Location = New System.Drawing.Point(0, 0)
        Me.pn_1.Name = "pn_1"
        Me.pn_1.Size = New System.Drawing.Size(608, 22)
        Me.pn_1.TabIndex = 232
        '
        'LblNazev
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.LblNazev.Appearance = Appearance1
        Me.LblNazev.BackColorInternal = System.Drawing.Color.White
        Me.LblNazev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNazev.Location = New System.Drawing.Point(240, 2)
        Me.LblNazev.Name = "LblNazev"
        Me.LblNazev.Size = New System.Drawing.Size(216, 18)
        Me.LblNazev.TabIndex = 229
        '
        'BtnFind
        '
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.TextHAlignAsString = "Right"
        Me.BtnFind.Appearance = Appearance2
        Me.BtnFind.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnFind.Location = New System.Drawing.Point(456, 2)
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.Size = New System.Drawing.Size(64, 18)
        Me.BtnFind.TabIndex = 201
        Me.BtnFind.Tag = "<LS:18#>"
        Me.BtnFind.Text = "Hledat"
        '
        'Panel17
        '
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel17.Location = New System.Drawing.Point(520, 2)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(4, 18)
        Me.Panel17.TabIndex = 224
        '
        'BtnOpenAK
        '
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.TextHAlignAsString = "Right"
        Me.BtnOpenAK.Appearance = Appearance3
        Me.BtnOpenAK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnOpenAK.Location = New System.Drawing.Point(524, 2)
        Me.BtnOpenAK.Name = "BtnOpenAK"
        Me.BtnOpenAK.Size = New System.Drawing.Size(24, 18)
        Me.BtnOpenAK.TabIndex = 224
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(548, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(4, 18)
        Me.Panel3.TabIndex = 231
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(4, 18)
        Me.Panel4.TabIndex = 226
        '
        'BtnAdd
        '
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance4.TextHAlignAsString = "Right"
        Me.BtnAdd.Appearance = Appearance4
        Me.BtnAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnAdd.Location = New System.Drawing.Point(552, 2)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(24, 18)
        Me.BtnAdd.TabIndex = 230
        '
        'Label3
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance5
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(192, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(48, 18)
        Me.Label3.TabIndex = 228
        Me.Label3.Tag = "<LS:17#>"
        Me.Label3.Text = "Název :"
        '
        'TxtKodZbozi
        '
        Me.TxtKodZbozi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.TxtKodZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtKodZbozi.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtKodZbozi.Location = New System.Drawing.Point(90, 2)
        Me.TxtKodZbozi.Name = "TxtKodZbozi"
        Me.TxtKodZbozi.Size = New System.Drawing.Size(102, 19)
        Me.TxtKodZbozi.TabIndex = 223
        '
        'Panel18
        '
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel18.Location = New System.Drawing.Point(576, 2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(4, 18)
        Me.Panel18.TabIndex = 225
        '
        'BtnZrusit
        '
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        Me.BtnZrusit.Appearance = Appearance6
        Me.BtnZrusit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnZrusit.Location = New System.Drawing.Point(580, 2)
        Me.BtnZrusit.Name = "BtnZrusit"
        Me.BtnZrusit.Size = New System.Drawing.Size(24, 18)
        Me.BtnZrusit.TabIndex = 202
        '
        'LblHledat
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.LblHledat.Appearance = Appearance7
        Me.LblHledat.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblHledat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblHledat.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblHledat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHledat.Location = New System.Drawing.Point(0, 2)
        Me.LblHledat.Name = "LblHledat"
        Me.LblHledat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblHledat.Size = New System.Drawing.Size(90, 18)
        Me.LblHledat.TabIndex = 82
        Me.LblHledat.Tag = "<LS:16#>"
        Me.LblHledat.Text = "Číslo služby :"
        '
        'Panel19
        '
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 20)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(604, 2)
        Me.Panel19.TabIndex = 227
        '
        'Panel21
        '
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(604, 2)
        Me.Panel21.TabIndex = 226
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(604, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(4, 22)
        Me.Panel5.TabIndex = 232
        '
        'Synaptic_Vydej_Sluzba
        '
        Me.Controls.Add(Me.pn_1)
        Me.Name = "Synaptic_Vydej_Sluzba"
        Me.Size = New System.Drawing.Size(608, 264)
        Me.pn_1.ResumeLayout(False)
        Me.pn_1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents mn_Add As System.Windows.Forms.MenuItem
    Friend WithEvents pn_1 As System.Windows.Forms.Panel
    Public WithEvents LblNazev As Ixleza.Controls.ILabel
    Friend WithEvents BtnFind As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents BtnOpenAK As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnAdd As Ixleza.Controls.IStandardButton
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents TxtKodZbozi As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents BtnZrusit As Ixleza.Controls.IStandardButton
    Public WithEvents LblHledat As Ixleza.Controls.ILabel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
