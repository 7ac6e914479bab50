<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addPPPolozkaSluzba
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.nmCena = New Ixleza.Controls.INumericEditor()
        Me.CtlServiceItem1 = New Core.ctlServiceItem()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(9, 74)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(262, 20)
        Me.ILabel1.TabIndex = 10004
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Automaticky přidat množství:"
        '
        'nmMnozstvi
        '
        Me.nmMnozstvi.AutoSize = False
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmMnozstvi.FormatString = "## ### ##0.00"
        Me.nmMnozstvi.Location = New System.Drawing.Point(277, 74)
        Me.nmMnozstvi.MaskInput = "nnnnnnnn.nn"
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(78, 20)
        Me.nmMnozstvi.TabIndex = 10005
        '
        'UltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(338, 74)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel2.TabIndex = 10006
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Za cenu:"
        '
        'lblMena1
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance3
        Me.lblMena1.AutoTranslate = False
        Me.lblMena1.Location = New System.Drawing.Point(520, 74)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(30, 20)
        Me.lblMena1.TabIndex = 10008
        Me.lblMena1.Tag = "<LS:41#>"
        Me.lblMena1.Text = "CZK"
        '
        'nmCena
        '
        Me.nmCena.AutoSize = False
        Me.nmCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCena.FormatString = "## ### ##0.00"
        Me.nmCena.Location = New System.Drawing.Point(440, 74)
        Me.nmCena.MaskInput = "nnnnnnnn.nn"
        Me.nmCena.Name = "nmCena"
        Me.nmCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCena.Size = New System.Drawing.Size(78, 20)
        Me.nmCena.TabIndex = 10007
        '
        'CtlServiceItem1
        '
        Me.CtlServiceItem1.IDPartner = -1
        Me.CtlServiceItem1.IDSluzba = -1
        Me.CtlServiceItem1.isReadOnly = False
        Me.CtlServiceItem1.Location = New System.Drawing.Point(9, 12)
        Me.CtlServiceItem1.Name = "CtlServiceItem1"
        Me.CtlServiceItem1.p_VypocetCeny = Core.ctlServiceItem.TypCeny.ŻádnáCena
        Me.CtlServiceItem1.Size = New System.Drawing.Size(541, 50)
        Me.CtlServiceItem1.TabIndex = 10009
        Me.CtlServiceItem1.ViewAddButton = True
        Me.CtlServiceItem1.ViewEditButton = True
        Me.CtlServiceItem1.ViewFindButton = True
        '
        'addPPPolozkaSluzba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 149)
        Me.Controls.Add(Me.CtlServiceItem1)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.nmMnozstvi)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.nmCena)
        Me.Name = "addPPPolozkaSluzba"
        Me.Text = "Podmíněná položka akce - služba"
        Me.Controls.SetChildIndex(Me.nmCena, 0)
        Me.Controls.SetChildIndex(Me.lblMena1, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel2, 0)
        Me.Controls.SetChildIndex(Me.nmMnozstvi, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.CtlServiceItem1, 0)
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents nmCena As Ixleza.Controls.INumericEditor
    Friend WithEvents CtlServiceItem1 As Core.ctlServiceItem
End Class
