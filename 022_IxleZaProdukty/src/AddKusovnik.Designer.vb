<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddKusovnik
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.OptProdukt = New Ixleza.Controls.IStandardOption
        Me.OptSluzba = New Ixleza.Controls.IStandardOption
        Me.AddKusovnik_Fill_Panel = New System.Windows.Forms.Panel
        Me.lblMJ = New Ixleza.Controls.ILabel
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor
        Me.CtlServiceItem1 = New Core.ctlServiceItem
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.AddKusovnik_Fill_Panel.SuspendLayout()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance2
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(14, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(139, 29)
        Me.Label6.TabIndex = 110
        Me.Label6.Tag = "<LS:572#>"
        Me.Label6.Text = "Potřebné množství :"
        '
        'OptProdukt
        '
        Me.OptProdukt.AutoTranslate = True
        Me.OptProdukt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptProdukt.Location = New System.Drawing.Point(12, 12)
        Me.OptProdukt.Name = "OptProdukt"
        Me.OptProdukt.Size = New System.Drawing.Size(350, 19)
        Me.OptProdukt.TabIndex = 348
        Me.OptProdukt.TabStop = True
        Me.OptProdukt.Tag = ""
        Me.OptProdukt.Text = "Zboží (katalogová karta)"
        Me.OptProdukt.UseVisualStyleBackColor = True
        '
        'OptSluzba
        '
        Me.OptSluzba.AutoTranslate = True
        Me.OptSluzba.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptSluzba.Location = New System.Drawing.Point(12, 105)
        Me.OptSluzba.Name = "OptSluzba"
        Me.OptSluzba.Size = New System.Drawing.Size(350, 19)
        Me.OptSluzba.TabIndex = 349
        Me.OptSluzba.TabStop = True
        Me.OptSluzba.Tag = ""
        Me.OptSluzba.Text = "Služba (nezbožová karta)"
        Me.OptSluzba.UseVisualStyleBackColor = True
        '
        'AddKusovnik_Fill_Panel
        '
        Me.AddKusovnik_Fill_Panel.Controls.Add(Me.lblMJ)
        Me.AddKusovnik_Fill_Panel.Controls.Add(Me.nmMnozstvi)
        Me.AddKusovnik_Fill_Panel.Controls.Add(Me.CtlServiceItem1)
        Me.AddKusovnik_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.AddKusovnik_Fill_Panel.Controls.Add(Me.OptSluzba)
        Me.AddKusovnik_Fill_Panel.Controls.Add(Me.OptProdukt)
        Me.AddKusovnik_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddKusovnik_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddKusovnik_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddKusovnik_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddKusovnik_Fill_Panel.Name = "AddKusovnik_Fill_Panel"
        Me.AddKusovnik_Fill_Panel.Size = New System.Drawing.Size(577, 291)
        Me.AddKusovnik_Fill_Panel.TabIndex = 0
        '
        'lblMJ
        '
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMJ.Appearance = Appearance1
        Me.lblMJ.AutoTranslate = True
        Me.lblMJ.Location = New System.Drawing.Point(277, 195)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(48, 29)
        Me.lblMJ.TabIndex = 377
        Me.lblMJ.Tag = ""
        Me.lblMJ.Text = "MJ"
        '
        'nmMnozstvi
        '
        Appearance3.FontData.SizeInPoints = 14.0!
        Me.nmMnozstvi.Appearance = Appearance3
        Me.nmMnozstvi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmMnozstvi.FormatString = "#0.00"
        Me.nmMnozstvi.Location = New System.Drawing.Point(159, 195)
        Me.nmMnozstvi.MaskInput = "nnnnn.nn"
        Me.nmMnozstvi.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nmMnozstvi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(116, 29)
        Me.nmMnozstvi.TabIndex = 376
        '
        'CtlServiceItem1
        '
        Me.CtlServiceItem1.IDPartner = -1
        Me.CtlServiceItem1.IDSluzba = -1
        Me.CtlServiceItem1.isReadOnly = False
        Me.CtlServiceItem1.Location = New System.Drawing.Point(12, 130)
        Me.CtlServiceItem1.Name = "CtlServiceItem1"
        Me.CtlServiceItem1.p_VypocetCeny = Core.ctlServiceItem.TypCeny.Prodejni
        Me.CtlServiceItem1.Size = New System.Drawing.Size(551, 50)
        Me.CtlServiceItem1.TabIndex = 355
        Me.CtlServiceItem1.ViewAddButton = True
        Me.CtlServiceItem1.ViewEditButton = True
        Me.CtlServiceItem1.ViewFindButton = True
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
        Me.CtlProductGroup1.Location = New System.Drawing.Point(12, 37)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(551, 55)
        Me.CtlProductGroup1.TabIndex = 354
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'AddKusovnik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(577, 291)
        Me.Controls.Add(Me.AddKusovnik_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddKusovnik"
        Me.Tag = "<LS:566#>"
        Me.Text = "Položka kusovníku"
        Me.AddKusovnik_Fill_Panel.ResumeLayout(False)
        Me.AddKusovnik_Fill_Panel.PerformLayout()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents OptProdukt As Ixleza.Controls.IStandardOption
    Friend WithEvents OptSluzba As Ixleza.Controls.IStandardOption
    Friend WithEvents AddKusovnik_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlServiceItem1 As Core.ctlServiceItem
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents lblMJ As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
End Class
