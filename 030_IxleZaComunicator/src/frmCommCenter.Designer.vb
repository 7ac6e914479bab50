<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommCenter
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
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlMessagesList1 = New IxleZa.Comunicator.ctlMessagesList()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtlMessagePreview1 = New IxleZa.Comunicator.ctlMessagePreview()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Centrum zpráv"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Comunicator.My.Resources.Resources.mail
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(912, 42)
        Me.ICaptionEditForm1.TabIndex = 1
        '
        'CtlMessagesList1
        '
        Me.CtlMessagesList1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlMessagesList1.Location = New System.Drawing.Point(0, 42)
        Me.CtlMessagesList1.Name = "CtlMessagesList1"
        Me.CtlMessagesList1.Size = New System.Drawing.Size(428, 510)
        Me.CtlMessagesList1.TabIndex = 2
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(428, 42)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 510)
        Me.UltraSplitter1.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.CtlMessagePreview1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(434, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(478, 510)
        Me.Panel1.TabIndex = 4
        '
        'CtlMessagePreview1
        '
        Me.CtlMessagePreview1.BackColor = System.Drawing.Color.White
        Me.CtlMessagePreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMessagePreview1.Location = New System.Drawing.Point(15, 15)
        Me.CtlMessagePreview1.Name = "CtlMessagePreview1"
        Me.CtlMessagePreview1.Size = New System.Drawing.Size(448, 480)
        Me.CtlMessagePreview1.TabIndex = 0
        '
        'frmCommCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 552)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.CtlMessagesList1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Name = "frmCommCenter"
        Me.Text = "Centrum zpráv"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents CtlMessagesList1 As IxleZa.Comunicator.ctlMessagesList
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CtlMessagePreview1 As IxleZa.Comunicator.ctlMessagePreview
End Class
