<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_PocatecniStav
    Inherits Ixleza.Controls.NForm

    'Je vyžadována pro Návrháře Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblObdobi As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Add_PocatecniStav_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents nmCastka As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblPokladna As Ixleza.Controls.ILabel
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    'Poznámka: následující postup je vyžadován pro Návrháře Windows Forms
    'Může být změněn pomocí Návrháře Windows Forms. 
    'Neupravovat v editoru kódu.
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_PocatecniStav))
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.lblObdobi = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.lblPokladna = New Ixleza.Controls.ILabel()
        Me.Add_PocatecniStav_Fill_Panel = New System.Windows.Forms.Panel()
        Me.nmCastka = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Add_PocatecniStav_Fill_Panel.SuspendLayout()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance1
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(32, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 20)
        Me.Label10.TabIndex = 282
        Me.Label10.Tag = "<LS:20#>"
        Me.Label10.Text = "Částka :"
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(29, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 20)
        Me.Label1.TabIndex = 301
        Me.Label1.Tag = "<LS:19#>"
        Me.Label1.Text = "Období :"
        '
        'lblObdobi
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblObdobi.Appearance = Appearance3
        Me.lblObdobi.AutoTranslate = False
        Me.lblObdobi.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObdobi.Location = New System.Drawing.Point(126, 43)
        Me.lblObdobi.Name = "lblObdobi"
        Me.lblObdobi.Size = New System.Drawing.Size(168, 20)
        Me.lblObdobi.TabIndex = 375
        Me.lblObdobi.Text = "---"
        '
        'lblMena
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance4
        Me.lblMena.AutoTranslate = False
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Location = New System.Drawing.Point(236, 67)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(58, 20)
        Me.lblMena.TabIndex = 377
        Me.lblMena.Text = "---"
        '
        'Label2
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance5
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(26, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 20)
        Me.Label2.TabIndex = 378
        Me.Label2.Tag = "<LS:18#>"
        Me.Label2.Text = "Pokladna :"
        '
        'lblPokladna
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblPokladna.Appearance = Appearance6
        Me.lblPokladna.AutoTranslate = False
        Me.lblPokladna.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPokladna.Location = New System.Drawing.Point(126, 21)
        Me.lblPokladna.Name = "lblPokladna"
        Me.lblPokladna.Size = New System.Drawing.Size(168, 20)
        Me.lblPokladna.TabIndex = 379
        Me.lblPokladna.Text = "---"
        '
        'Add_PocatecniStav_Fill_Panel
        '
        Me.Add_PocatecniStav_Fill_Panel.Controls.Add(Me.nmCastka)
        Me.Add_PocatecniStav_Fill_Panel.Controls.Add(Me.lblPokladna)
        Me.Add_PocatecniStav_Fill_Panel.Controls.Add(Me.Label2)
        Me.Add_PocatecniStav_Fill_Panel.Controls.Add(Me.lblMena)
        Me.Add_PocatecniStav_Fill_Panel.Controls.Add(Me.lblObdobi)
        Me.Add_PocatecniStav_Fill_Panel.Controls.Add(Me.Label10)
        Me.Add_PocatecniStav_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_PocatecniStav_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_PocatecniStav_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_PocatecniStav_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_PocatecniStav_Fill_Panel.Name = "Add_PocatecniStav_Fill_Panel"
        Me.Add_PocatecniStav_Fill_Panel.Size = New System.Drawing.Size(318, 119)
        Me.Add_PocatecniStav_Fill_Panel.TabIndex = 0
        '
        'nmCastka
        '
        Me.nmCastka.FormatString = "# ### ##0.00"
        Me.nmCastka.Location = New System.Drawing.Point(126, 66)
        Me.nmCastka.MaskInput = "nnnnnnn.nn"
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCastka.Size = New System.Drawing.Size(104, 21)
        Me.nmCastka.TabIndex = 380
        '
        'Add_PocatecniStav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(318, 163)
        Me.Controls.Add(Me.Add_PocatecniStav_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Add_PocatecniStav"
        Me.Tag = "<LS:17#>"
        Me.Text = "Počáteční stav pokladny"
        Me.Controls.SetChildIndex(Me.Add_PocatecniStav_Fill_Panel, 0)
        Me.Add_PocatecniStav_Fill_Panel.ResumeLayout(False)
        Me.Add_PocatecniStav_Fill_Panel.PerformLayout()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
