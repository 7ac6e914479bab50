<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTecDocGridMainCell
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel16Appearance As Infragistics.Win.Appearance
        Dim ILabel17Appearance As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ILabel11 = New Ixleza.Controls.ILabel()
        Me.ILabel12 = New Ixleza.Controls.ILabel()
        Me.ILabel13 = New Ixleza.Controls.ILabel()
        Me.ILabel14 = New Ixleza.Controls.ILabel()
        Me.ILabel15 = New Ixleza.Controls.ILabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ILabel7 = New Ixleza.Controls.ILabel()
        Me.ILabel8 = New Ixleza.Controls.ILabel()
        Me.ILabel9 = New Ixleza.Controls.ILabel()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance7
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(2, 2)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel1.Size = New System.Drawing.Size(103, 18)
        Me.ILabel1.TabIndex = 11
        Me.ILabel1.Text = "MOC"
        '
        'ILabel6
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance2
        Me.ILabel6.AutoTranslate = False
        Me.ILabel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel6.Location = New System.Drawing.Point(105, 2)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel6.Size = New System.Drawing.Size(110, 18)
        Me.ILabel6.TabIndex = 16
        Me.ILabel6.Text = "0 000 000.00 CZK"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.ILabel6)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.ILabel8)
        Me.Panel1.Controls.Add(Me.ILabel7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(407, 22)
        Me.Panel1.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ILabel3)
        Me.Panel2.Controls.Add(Me.ILabel2)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.ILabel10)
        Me.Panel2.Controls.Add(Me.ILabel9)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 67)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(407, 22)
        Me.Panel2.TabIndex = 18
        '
        'ILabel2
        '
        ILabel16Appearance = New Infragistics.Win.Appearance
        ILabel16Appearance.BackColor = System.Drawing.Color.Transparent
        ILabel16Appearance.FontData.BoldAsString = "True"
        ILabel16Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        ILabel16Appearance.TextHAlignAsString = "Right"
        ILabel16Appearance.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = ILabel16Appearance
        Me.ILabel2.AutoTranslate = False
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel2.Location = New System.Drawing.Point(105, 2)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel2.Size = New System.Drawing.Size(110, 18)
        Me.ILabel2.TabIndex = 16
        Me.ILabel2.Text = "0 000 000.00 CZK"
        '
        'ILabel3
        '
        ILabel17Appearance = New Infragistics.Win.Appearance
        ILabel17Appearance.BackColor = System.Drawing.Color.Transparent
        ILabel17Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        ILabel17Appearance.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = ILabel17Appearance
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel3.Location = New System.Drawing.Point(2, 2)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel3.Size = New System.Drawing.Size(103, 18)
        Me.ILabel3.TabIndex = 11
        Me.ILabel3.Text = "MOC (s DPH)"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel10)
        Me.Panel3.Controls.Add(Me.ILabel5)
        Me.Panel3.Controls.Add(Me.ILabel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(5, 89)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel3.Size = New System.Drawing.Size(407, 22)
        Me.Panel3.TabIndex = 19
        '
        'ILabel4
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance18
        Me.ILabel4.AutoTranslate = False
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel4.Location = New System.Drawing.Point(295, 2)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel4.Size = New System.Drawing.Size(110, 18)
        Me.ILabel4.TabIndex = 16
        Me.ILabel4.Text = "0 %"
        '
        'ILabel5
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance20
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel5.Location = New System.Drawing.Point(216, 2)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel5.Size = New System.Drawing.Size(79, 18)
        Me.ILabel5.TabIndex = 11
        Me.ILabel5.Text = "Sleva"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ILabel15)
        Me.Panel6.Controls.Add(Me.ILabel14)
        Me.Panel6.Controls.Add(Me.ILabel13)
        Me.Panel6.Controls.Add(Me.ILabel11)
        Me.Panel6.Controls.Add(Me.ILabel12)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(5, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(407, 39)
        Me.Panel6.TabIndex = 22
        '
        'ILabel11
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.Image = Global.Ixleza.Tecdoc.My.Resources.Resources._manager_stock_on_16
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.ILabel11.Appearance = Appearance24
        Me.ILabel11.AutoTranslate = False
        Me.ILabel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel11.ImageSize = New System.Drawing.Size(4, 24)
        Me.ILabel11.Location = New System.Drawing.Point(79, 0)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(62, 39)
        Me.ILabel11.TabIndex = 16
        Me.ILabel11.Text = "9999 Ks"
        '
        'ILabel12
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance22.TextVAlignAsString = "Middle"
        Me.ILabel12.Appearance = Appearance22
        Me.ILabel12.AutoTranslate = True
        Me.ILabel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel12.Location = New System.Drawing.Point(0, 0)
        Me.ILabel12.Name = "ILabel12"
        Me.ILabel12.Size = New System.Drawing.Size(79, 39)
        Me.ILabel12.TabIndex = 11
        Me.ILabel12.Text = "PC (s DPH)"
        '
        'ILabel13
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.Image = Global.Ixleza.Tecdoc.My.Resources.Resources._manager_stock_on_16
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel13.Appearance = Appearance21
        Me.ILabel13.AutoTranslate = False
        Me.ILabel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel13.ImageSize = New System.Drawing.Size(4, 24)
        Me.ILabel13.Location = New System.Drawing.Point(141, 0)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Size = New System.Drawing.Size(62, 39)
        Me.ILabel13.TabIndex = 17
        Me.ILabel13.Text = "9999 Ks"
        '
        'ILabel14
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.Image = Global.Ixleza.Tecdoc.My.Resources.Resources._manager_stock_on_16
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.ILabel14.Appearance = Appearance23
        Me.ILabel14.AutoTranslate = False
        Me.ILabel14.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel14.ImageSize = New System.Drawing.Size(4, 24)
        Me.ILabel14.Location = New System.Drawing.Point(203, 0)
        Me.ILabel14.Name = "ILabel14"
        Me.ILabel14.Size = New System.Drawing.Size(62, 39)
        Me.ILabel14.TabIndex = 18
        Me.ILabel14.Text = "9999 Ks"
        '
        'ILabel15
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = Global.Ixleza.Tecdoc.My.Resources.Resources._manager_stock_on_16
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel15.Appearance = Appearance1
        Me.ILabel15.AutoTranslate = False
        Me.ILabel15.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel15.ImageSize = New System.Drawing.Size(4, 24)
        Me.ILabel15.Location = New System.Drawing.Point(265, 0)
        Me.ILabel15.Name = "ILabel15"
        Me.ILabel15.Size = New System.Drawing.Size(62, 39)
        Me.ILabel15.TabIndex = 19
        Me.ILabel15.Text = "9999 Ks"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(5, 44)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(407, 1)
        Me.Panel7.TabIndex = 23
        '
        'ILabel7
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance4
        Me.ILabel7.AutoTranslate = False
        Me.ILabel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel7.Location = New System.Drawing.Point(295, 2)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel7.Size = New System.Drawing.Size(110, 18)
        Me.ILabel7.TabIndex = 18
        Me.ILabel7.Text = "0 000 000.00 CZK"
        '
        'ILabel8
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance3
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel8.Location = New System.Drawing.Point(216, 2)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel8.Size = New System.Drawing.Size(79, 18)
        Me.ILabel8.TabIndex = 17
        Me.ILabel8.Text = "PC"
        '
        'ILabel9
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel9.Appearance = Appearance6
        Me.ILabel9.AutoTranslate = False
        Me.ILabel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel9.Location = New System.Drawing.Point(295, 2)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel9.Size = New System.Drawing.Size(110, 18)
        Me.ILabel9.TabIndex = 18
        Me.ILabel9.Text = "0 000 000.00 CZK"
        '
        'ILabel10
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance8
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel10.Location = New System.Drawing.Point(216, 2)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Padding = New System.Drawing.Size(4, 0)
        Me.ILabel10.Size = New System.Drawing.Size(79, 18)
        Me.ILabel10.TabIndex = 17
        Me.ILabel10.Text = "PC (s DPH)"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(215, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 18)
        Me.Panel8.TabIndex = 19
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(215, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1, 18)
        Me.Panel9.TabIndex = 20
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(215, 2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1, 18)
        Me.Panel10.TabIndex = 20
        '
        'ctlTecDocGridMainCell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "ctlTecDocGridMainCell"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Size = New System.Drawing.Size(417, 141)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel12 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel13 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel15 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel14 As Ixleza.Controls.ILabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel

End Class
