<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Archivace
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblText As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnArchivace As Ixleza.Controls.IStandardButton
    Friend WithEvents Frm_Archivace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents BtnAktivace As Ixleza.Controls.IStandardButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Archivace))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.LblText = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.BtnArchivace = New Ixleza.Controls.IStandardButton
        Me.BtnAktivace = New Ixleza.Controls.IStandardButton
        Me.Frm_Archivace_Fill_Panel = New System.Windows.Forms.Panel
        Me.Frm_Archivace_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(326, 230)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 274
        Me.BtnStorno.Tag = "<LS:120#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'LblDatum
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance1
        Me.LblDatum.BackColorInternal = System.Drawing.Color.White
        Me.LblDatum.Location = New System.Drawing.Point(156, 92)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(228, 18)
        Me.LblDatum.TabIndex = 283
        Me.LblDatum.Text = "---"
        '
        'LblUzivatel
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance2
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.White
        Me.LblUzivatel.Location = New System.Drawing.Point(156, 72)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(228, 18)
        Me.LblUzivatel.TabIndex = 282
        Me.LblUzivatel.Text = "---"
        '
        'Label4
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance3
        Me.Label4.BackColorInternal = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(34, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.TabIndex = 281
        Me.Label4.Tag = "<LS:117#>"
        Me.Label4.Text = "Datum archivace :"
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.BackColorInternal = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(40, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 18)
        Me.Label3.TabIndex = 280
        Me.Label3.Tag = "<LS:116#>"
        Me.Label3.Text = "Archivaci provedl :"
        '
        'LblText
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.LblText.Appearance = Appearance5
        Me.LblText.BackColorInternal = System.Drawing.Color.White
        Me.LblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblText.Location = New System.Drawing.Point(62, 20)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(326, 32)
        Me.LblText.TabIndex = 276
        Me.LblText.Tag = "<LS:115#>"
        Me.LblText.Text = "Uživatel je archivován"
        '
        'Label1
        '
        Appearance6.Image = resources.GetObject("Appearance16.Image")
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Label1.Appearance = Appearance6
        Me.Label1.BackColorInternal = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(388, 182)
        Me.Label1.TabIndex = 275
        '
        'BtnArchivace
        '
        Me.BtnArchivace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnArchivace.Location = New System.Drawing.Point(96, 230)
        Me.BtnArchivace.Name = "BtnArchivace"
        Me.BtnArchivace.ShowOutline = False
        Me.BtnArchivace.Size = New System.Drawing.Size(72, 25)
        Me.BtnArchivace.TabIndex = 286
        Me.BtnArchivace.Tag = "<LS:119#>"
        Me.BtnArchivace.Text = "Archivace"
        '
        'BtnAktivace
        '
        Me.BtnAktivace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnAktivace.Location = New System.Drawing.Point(10, 230)
        Me.BtnAktivace.Name = "BtnAktivace"
        Me.BtnAktivace.ShowOutline = False
        Me.BtnAktivace.Size = New System.Drawing.Size(72, 25)
        Me.BtnAktivace.TabIndex = 287
        Me.BtnAktivace.Tag = "<LS:118#>"
        Me.BtnAktivace.Text = "Aktivovat"
        '
        'Frm_Archivace_Fill_Panel
        '
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.BtnAktivace)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.BtnArchivace)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.Label4)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.Label3)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.LblText)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.Label1)
        Me.Frm_Archivace_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Frm_Archivace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_Archivace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Archivace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Frm_Archivace_Fill_Panel.Name = "Frm_Archivace_Fill_Panel"
        Me.Frm_Archivace_Fill_Panel.Size = New System.Drawing.Size(416, 266)
        Me.Frm_Archivace_Fill_Panel.TabIndex = 0
        '
        'Frm_Archivace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(416, 266)
        Me.Controls.Add(Me.Frm_Archivace_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_Archivace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:114#>"
        Me.Text = "Archivace uživatele"
        Me.Frm_Archivace_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
