<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AX_DokladLikvidace
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnGet = New Ixleza.Controls.IStandardButton()
        Me.btnClear = New Ixleza.Controls.IStandardButton()
        Me.BtnEdit = New Ixleza.Controls.IStandardButton()
        Me.LblDoklad = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'BtnGet
        '
        Appearance1.Image = My.Resources.Find_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnGet.Appearance = Appearance1
        Me.BtnGet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.BtnGet.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGet.Location = New System.Drawing.Point(356, 0)
        Me.BtnGet.Name = "BtnGet"
        Me.BtnGet.ShowFocusRect = False
        Me.BtnGet.ShowOutline = False
        Me.BtnGet.Size = New System.Drawing.Size(24, 22)
        Me.BtnGet.TabIndex = 128
        '
        'btnClear
        '
        Appearance2.Image = My.Resources.Delete
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnClear.Appearance = Appearance2
        Me.btnClear.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Location = New System.Drawing.Point(404, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.ShowFocusRect = False
        Me.btnClear.ShowOutline = False
        Me.btnClear.Size = New System.Drawing.Size(24, 22)
        Me.btnClear.TabIndex = 129
        '
        'BtnEdit
        '
        Appearance3.Image = My.Resources.Zastupce
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnEdit.Appearance = Appearance3
        Me.BtnEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.BtnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnEdit.Location = New System.Drawing.Point(380, 0)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.ShowFocusRect = False
        Me.BtnEdit.ShowOutline = False
        Me.BtnEdit.Size = New System.Drawing.Size(24, 22)
        Me.BtnEdit.TabIndex = 130
        '
        'LblDoklad
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblDoklad.Appearance = Appearance4
        Me.LblDoklad.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblDoklad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDoklad.Location = New System.Drawing.Point(6, 1)
        Me.LblDoklad.Name = "LblDoklad"
        Me.LblDoklad.Size = New System.Drawing.Size(349, 20)
        Me.LblDoklad.TabIndex = 131
        Me.LblDoklad.Text = "UltraLabel1"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.White
        Me.UltraLabel2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel2.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(5, 20)
        Me.UltraLabel2.TabIndex = 307
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(1, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(354, 1)
        Me.Panel5.TabIndex = 314
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 21)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(354, 1)
        Me.Panel4.TabIndex = 313
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 22)
        Me.Panel3.TabIndex = 312
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(355, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 22)
        Me.Panel2.TabIndex = 311
        '
        'AX_DokladLikvidace
        '
        Me.Controls.Add(Me.LblDoklad)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BtnGet)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.btnClear)
        Me.Name = "AX_Doklad"
        Me.Size = New System.Drawing.Size(428, 22)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnGet As Ixleza.Controls.IStandardButton
    Friend WithEvents btnClear As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnEdit As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDoklad As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
