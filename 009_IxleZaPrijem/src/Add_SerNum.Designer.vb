Partial Class Add_SerNum
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Add_SerNum_Fill_Panel As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnRetry = New Ixleza.Controls.IStandardButton
        Me.Add_SerNum_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_SerNum_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNazev
        '
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtNazev.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxtNazev.Location = New System.Drawing.Point(112, 21)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(276, 26)
        Me.TxtNazev.TabIndex = 273
        Me.TxtNazev.Text = ""
        '
        'Label9
        '
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance3
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(8, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 26)
        Me.Label9.TabIndex = 272
        Me.Label9.Tag = "<LS:583#>"
        Me.Label9.Text = "Sériové číslo :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(300, 65)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 271
        Me.BtnStorno.Tag = "<LS:586#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(206, 65)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 270
        Me.BtnOK.Tag = "<LS:585#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnRetry.Appearance = Appearance5
        Me.BtnRetry.AutoTranslate = True
        Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnRetry.ForeColor = System.Drawing.Color.Black
        Me.BtnRetry.Location = New System.Drawing.Point(112, 65)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(88, 28)
        Me.BtnRetry.TabIndex = 274
        Me.BtnRetry.Tag = "<LS:584#>"
        Me.BtnRetry.Text = "Uložit + nové"
        '
        'Add_SerNum_Fill_Panel
        '
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.BtnRetry)
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.TxtNazev)
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.Label9)
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_SerNum_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_SerNum_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_SerNum_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_SerNum_Fill_Panel.Name = "Add_SerNum_Fill_Panel"
        Me.Add_SerNum_Fill_Panel.Size = New System.Drawing.Size(404, 105)
        Me.Add_SerNum_Fill_Panel.TabIndex = 0
        '
        'Add_SerNum
        '
        Me.AcceptButton = Me.BtnRetry
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(404, 105)
        Me.Controls.Add(Me.Add_SerNum_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_SerNum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:582#>"
        Me.Text = "Sériové číslo"
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_SerNum_Fill_Panel.ResumeLayout(False)
        Me.Add_SerNum_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
