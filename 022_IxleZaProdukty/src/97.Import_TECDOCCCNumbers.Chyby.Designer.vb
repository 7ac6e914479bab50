<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_TecDocCCNumbersChyby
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbNadpis = New Ixleza.Controls.ILabel
        Me.teContent = New Ixleza.Controls.ITextEditor
        Me.btOK = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        CType(Me.teContent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbNadpis
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lbNadpis.Appearance = Appearance1
        Me.lbNadpis.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbNadpis.Location = New System.Drawing.Point(0, 0)
        Me.lbNadpis.Name = "lbNadpis"
        Me.lbNadpis.Size = New System.Drawing.Size(361, 48)
        Me.lbNadpis.TabIndex = 0
        Me.lbNadpis.Text = "Při importu se nepodařilo vložit následující položky:"
        '
        'teContent
        '
        Me.teContent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.teContent.HideSelection = False
        Me.teContent.Location = New System.Drawing.Point(4, 41)
        Me.teContent.Multiline = True
        Me.teContent.Name = "teContent"
        Me.teContent.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.teContent.Size = New System.Drawing.Size(354, 252)
        Me.teContent.TabIndex = 5
        Me.teContent.TabStop = False
        '
        'btOK
        '
        Me.btOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btOK.Location = New System.Drawing.Point(276, 18)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(75, 23)
        Me.btOK.TabIndex = 1
        Me.btOK.Text = "OK"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btOK)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 299)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(361, 53)
        Me.pnButtons.TabIndex = 260
        '
        'Import_TecDocCCNumbersChyby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 352)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.teContent)
        Me.Controls.Add(Me.lbNadpis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Import_TecDocCCNumbersChyby"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import_TecDocCCNumbersChyby"
        CType(Me.teContent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbNadpis As Ixleza.Controls.ILabel
    Friend WithEvents teContent As Ixleza.Controls.ITextEditor
    Friend WithEvents btOK As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
End Class
