<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_SerNum_BarCode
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_SerNum_BarCode))
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.CtlBarCode1 = New Core.NETCore.Hardware.GUI.ctlBarCode
        Me.Add_SerNum_BarCode_Fill_Panel = New System.Windows.Forms.Panel
        Me.Add_SerNum_BarCode_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance15
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(9, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 25)
        Me.Label9.TabIndex = 272
        Me.Label9.Tag = "<LS:580#>"
        Me.Label9.Text = "Sériové číslo (čárový kód) :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(394, 86)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 271
        Me.BtnStorno.TabStop = False
        Me.BtnStorno.Tag = "<LS:581#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'CtlBarCode1
        '
        Me.CtlBarCode1.BarCode = ""
        Me.CtlBarCode1.Location = New System.Drawing.Point(174, 12)
        Me.CtlBarCode1.Name = "CtlBarCode1"
        Me.CtlBarCode1.Size = New System.Drawing.Size(299, 20)
        Me.CtlBarCode1.TabIndex = 275
        '
        'Add_SerNum_BarCode_Fill_Panel
        '
        Me.Add_SerNum_BarCode_Fill_Panel.Controls.Add(Me.CtlBarCode1)
        Me.Add_SerNum_BarCode_Fill_Panel.Controls.Add(Me.Label9)
        Me.Add_SerNum_BarCode_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_SerNum_BarCode_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_SerNum_BarCode_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_SerNum_BarCode_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_SerNum_BarCode_Fill_Panel.Name = "Add_SerNum_BarCode_Fill_Panel"
        Me.Add_SerNum_BarCode_Fill_Panel.Size = New System.Drawing.Size(490, 121)
        Me.Add_SerNum_BarCode_Fill_Panel.TabIndex = 0
        '
        'Add_SerNum_BarCode
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(490, 121)
        Me.Controls.Add(Me.Add_SerNum_BarCode_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_SerNum_BarCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:579#>"
        Me.Text = "Sériové číslo (zadání pomocí čárového kódu)"
        Me.Add_SerNum_BarCode_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlBarCode1 As Core.NETCore.Hardware.GUI.ctlBarCode
    Friend WithEvents Add_SerNum_BarCode_Fill_Panel As System.Windows.Forms.Panel
End Class
