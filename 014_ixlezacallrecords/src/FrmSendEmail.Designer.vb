<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSendEmail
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnSend = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.txtMailTo = New Ixleza.Controls.ITextEditor
        Me.txtMailSubject = New Ixleza.Controls.ITextEditor
        Me.txtMailText = New Ixleza.Controls.ITextEditor
        Me.AxCaption1 = New Core.AXCaption
        Me.Panel2.SuspendLayout()
        CType(Me.txtMailTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMailSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMailText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Controls.Add(Me.BtnSend)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 218)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(586, 44)
        Me.Panel2.TabIndex = 363
        '
        'UltraLabel2
        '
        Appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(586, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeamlessOnMouseOver
        Me.BtnStorno.Location = New System.Drawing.Point(503, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 342
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Storno"
        '
        'BtnSend
        '
        Me.BtnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSend.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeamlessOnMouseOver
        Me.BtnSend.Location = New System.Drawing.Point(425, 9)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(72, 25)
        Me.BtnSend.TabIndex = 341
        Me.BtnSend.Tag = ""
        Me.BtnSend.Text = "Odeslat"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 86)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(40, 14)
        Me.UltraLabel1.TabIndex = 364
        Me.UltraLabel1.Text = "Komu :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 113)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(53, 14)
        Me.UltraLabel3.TabIndex = 365
        Me.UltraLabel3.Text = "Předmět :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(16, 139)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(69, 14)
        Me.UltraLabel4.TabIndex = 366
        Me.UltraLabel4.Text = "Text zprávy :"
        '
        'txtMailTo
        '
        Me.txtMailTo.Location = New System.Drawing.Point(102, 82)
        Me.txtMailTo.Name = "txtMailTo"
        Me.txtMailTo.Size = New System.Drawing.Size(459, 21)
        Me.txtMailTo.TabIndex = 367
        '
        'txtMailSubject
        '
        Me.txtMailSubject.Location = New System.Drawing.Point(102, 109)
        Me.txtMailSubject.Name = "txtMailSubject"
        Me.txtMailSubject.Size = New System.Drawing.Size(459, 21)
        Me.txtMailSubject.TabIndex = 368
        Me.txtMailSubject.Text = "Audio nahrávka telefonního hovoru"
        '
        'txtMailText
        '
        Me.txtMailText.Location = New System.Drawing.Point(101, 136)
        Me.txtMailText.Multiline = True
        Me.txtMailText.Name = "txtMailText"
        Me.txtMailText.Size = New System.Drawing.Size(459, 61)
        Me.txtMailText.TabIndex = 369
        Me.txtMailText.Text = "Dobrý den , v příloze tohoto emailu naleznete požadovanou audio nahrávku."
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Odeslat email"
        Me.AxCaption1.Description = "Aplikace odešle email požadovanému příjemci. V příloze bude vybraná audionahrávka" & _
            "."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Email
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(586, 60)
        Me.AxCaption1.TabIndex = 362
        '
        'FrmSendEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 262)
        Me.Controls.Add(Me.txtMailText)
        Me.Controls.Add(Me.txtMailSubject)
        Me.Controls.Add(Me.txtMailTo)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.AxCaption1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(602, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(602, 300)
        Me.Name = "FrmSendEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email"
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtMailTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMailSubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMailText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnSend As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtMailTo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMailSubject As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMailText As Ixleza.Controls.ITextEditor
End Class
