<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addPPPodminka
    Inherits Ixleza.Controls.NForm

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
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(207, 73)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(262, 20)
        Me.ILabel1.TabIndex = 1
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Odebrané množství:"
        '
        'nmMnozstvi
        '
        Me.nmMnozstvi.AutoSize = False
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstvi.FormatString = "## ### ##0.00"
        Me.nmMnozstvi.Location = New System.Drawing.Point(475, 73)
        Me.nmMnozstvi.MaskInput = "nnnnnnnn.nn"
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(78, 20)
        Me.nmMnozstvi.TabIndex = 2
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(12, 12)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(541, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'addPPPodminka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 152)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.nmMnozstvi)
        Me.Controls.Add(Me.CtlProductGroup1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.nmMnozstvi
        Me.Name = "addPPPodminka"
        Me.Text = "Podmínka položky akce"
        Me.Controls.SetChildIndex(Me.CtlProductGroup1, 0)
        Me.Controls.SetChildIndex(Me.nmMnozstvi, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
End Class
