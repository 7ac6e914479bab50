Namespace Kalendar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AX_KalendarDny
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

    Friend WithEvents t11 As Ixleza.Controls.ILabel
    Friend WithEvents t12 As Ixleza.Controls.ILabel
    Friend WithEvents t13 As Ixleza.Controls.ILabel
    Friend WithEvents t14 As Ixleza.Controls.ILabel
    Friend WithEvents t17 As Ixleza.Controls.ILabel
    Friend WithEvents t16 As Ixleza.Controls.ILabel
    Friend WithEvents t15 As Ixleza.Controls.ILabel
    Friend WithEvents t27 As Ixleza.Controls.ILabel
    Friend WithEvents t26 As Ixleza.Controls.ILabel
    Friend WithEvents t25 As Ixleza.Controls.ILabel
    Friend WithEvents t24 As Ixleza.Controls.ILabel
    Friend WithEvents t23 As Ixleza.Controls.ILabel
    Friend WithEvents t22 As Ixleza.Controls.ILabel
    Friend WithEvents t21 As Ixleza.Controls.ILabel
    Friend WithEvents t47 As Ixleza.Controls.ILabel
    Friend WithEvents t46 As Ixleza.Controls.ILabel
    Friend WithEvents t45 As Ixleza.Controls.ILabel
    Friend WithEvents t44 As Ixleza.Controls.ILabel
    Friend WithEvents t43 As Ixleza.Controls.ILabel
    Friend WithEvents t42 As Ixleza.Controls.ILabel
    Friend WithEvents t41 As Ixleza.Controls.ILabel
    Friend WithEvents t37 As Ixleza.Controls.ILabel
    Friend WithEvents t36 As Ixleza.Controls.ILabel
    Friend WithEvents t35 As Ixleza.Controls.ILabel
    Friend WithEvents t34 As Ixleza.Controls.ILabel
    Friend WithEvents t33 As Ixleza.Controls.ILabel
    Friend WithEvents t32 As Ixleza.Controls.ILabel
    Friend WithEvents t31 As Ixleza.Controls.ILabel
    Friend WithEvents t63 As Ixleza.Controls.ILabel
    Friend WithEvents t62 As Ixleza.Controls.ILabel
    Friend WithEvents t61 As Ixleza.Controls.ILabel
    Friend WithEvents t57 As Ixleza.Controls.ILabel
    Friend WithEvents t56 As Ixleza.Controls.ILabel
    Friend WithEvents t55 As Ixleza.Controls.ILabel
    Friend WithEvents t54 As Ixleza.Controls.ILabel
    Friend WithEvents t53 As Ixleza.Controls.ILabel
    Friend WithEvents t52 As Ixleza.Controls.ILabel
    Friend WithEvents t51 As Ixleza.Controls.ILabel
    Friend WithEvents Label43 As Ixleza.Controls.ILabel
    Friend WithEvents Label44 As Ixleza.Controls.ILabel
    Friend WithEvents Label45 As Ixleza.Controls.ILabel
    Friend WithEvents Label46 As Ixleza.Controls.ILabel
    Friend WithEvents Label47 As Ixleza.Controls.ILabel
    Friend WithEvents Label48 As Ixleza.Controls.ILabel
    Friend WithEvents Label49 As Ixleza.Controls.ILabel
    Friend WithEvents td1 As Ixleza.Controls.ILabel
    Friend WithEvents td2 As Ixleza.Controls.ILabel
    Friend WithEvents td3 As Ixleza.Controls.ILabel
    Friend WithEvents td4 As Ixleza.Controls.ILabel
    Friend WithEvents td5 As Ixleza.Controls.ILabel
    Friend WithEvents td6 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents tMonth As Ixleza.Controls.ILabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.t11 = New Ixleza.Controls.ILabel
        Me.t12 = New Ixleza.Controls.ILabel
        Me.t13 = New Ixleza.Controls.ILabel
        Me.t14 = New Ixleza.Controls.ILabel
        Me.t17 = New Ixleza.Controls.ILabel
        Me.t16 = New Ixleza.Controls.ILabel
        Me.t15 = New Ixleza.Controls.ILabel
        Me.t27 = New Ixleza.Controls.ILabel
        Me.t26 = New Ixleza.Controls.ILabel
        Me.t25 = New Ixleza.Controls.ILabel
        Me.t24 = New Ixleza.Controls.ILabel
        Me.t23 = New Ixleza.Controls.ILabel
        Me.t22 = New Ixleza.Controls.ILabel
        Me.t21 = New Ixleza.Controls.ILabel
        Me.t47 = New Ixleza.Controls.ILabel
        Me.t46 = New Ixleza.Controls.ILabel
        Me.t45 = New Ixleza.Controls.ILabel
        Me.t44 = New Ixleza.Controls.ILabel
        Me.t43 = New Ixleza.Controls.ILabel
        Me.t42 = New Ixleza.Controls.ILabel
        Me.t41 = New Ixleza.Controls.ILabel
        Me.t37 = New Ixleza.Controls.ILabel
        Me.t36 = New Ixleza.Controls.ILabel
        Me.t35 = New Ixleza.Controls.ILabel
        Me.t34 = New Ixleza.Controls.ILabel
        Me.t33 = New Ixleza.Controls.ILabel
        Me.t32 = New Ixleza.Controls.ILabel
        Me.t31 = New Ixleza.Controls.ILabel
        Me.t63 = New Ixleza.Controls.ILabel
        Me.t62 = New Ixleza.Controls.ILabel
        Me.t61 = New Ixleza.Controls.ILabel
        Me.t57 = New Ixleza.Controls.ILabel
        Me.t56 = New Ixleza.Controls.ILabel
        Me.t55 = New Ixleza.Controls.ILabel
        Me.t54 = New Ixleza.Controls.ILabel
        Me.t53 = New Ixleza.Controls.ILabel
        Me.t52 = New Ixleza.Controls.ILabel
        Me.t51 = New Ixleza.Controls.ILabel
        Me.Label43 = New Ixleza.Controls.ILabel
        Me.Label44 = New Ixleza.Controls.ILabel
        Me.Label45 = New Ixleza.Controls.ILabel
        Me.Label46 = New Ixleza.Controls.ILabel
        Me.Label47 = New Ixleza.Controls.ILabel
        Me.Label48 = New Ixleza.Controls.ILabel
        Me.Label49 = New Ixleza.Controls.ILabel
        Me.td1 = New Ixleza.Controls.ILabel
        Me.td2 = New Ixleza.Controls.ILabel
        Me.td3 = New Ixleza.Controls.ILabel
        Me.td4 = New Ixleza.Controls.ILabel
        Me.td5 = New Ixleza.Controls.ILabel
        Me.td6 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.tMonth = New Ixleza.Controls.ILabel
        Me.SuspendLayout()
        '
        't11
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.t11.Appearance = Appearance1
        Me.t11.Location = New System.Drawing.Point(0, 48)
        Me.t11.Name = "t11"
        Me.t11.Size = New System.Drawing.Size(20, 20)
        Me.t11.TabIndex = 0
        '
        't12
        '
        Appearance2.TextHAlignAsString = "Center"
        Me.t12.Appearance = Appearance2
        Me.t12.Location = New System.Drawing.Point(20, 48)
        Me.t12.Name = "t12"
        Me.t12.Size = New System.Drawing.Size(20, 20)
        Me.t12.TabIndex = 1
        '
        't13
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.t13.Appearance = Appearance3
        Me.t13.Location = New System.Drawing.Point(40, 48)
        Me.t13.Name = "t13"
        Me.t13.Size = New System.Drawing.Size(20, 20)
        Me.t13.TabIndex = 2
        '
        't14
        '
        Appearance4.TextHAlignAsString = "Center"
        Me.t14.Appearance = Appearance4
        Me.t14.Location = New System.Drawing.Point(60, 48)
        Me.t14.Name = "t14"
        Me.t14.Size = New System.Drawing.Size(20, 20)
        Me.t14.TabIndex = 3
        '
        't17
        '
        Appearance5.TextHAlignAsString = "Center"
        Me.t17.Appearance = Appearance5
        Me.t17.Location = New System.Drawing.Point(120, 48)
        Me.t17.Name = "t17"
        Me.t17.Size = New System.Drawing.Size(20, 20)
        Me.t17.TabIndex = 6
        '
        't16
        '
        Appearance6.TextHAlignAsString = "Center"
        Me.t16.Appearance = Appearance6
        Me.t16.BackColorInternal = System.Drawing.Color.White
        Me.t16.Location = New System.Drawing.Point(100, 48)
        Me.t16.Name = "t16"
        Me.t16.Size = New System.Drawing.Size(20, 20)
        Me.t16.TabIndex = 5
        '
        't15
        '
        Appearance7.TextHAlignAsString = "Center"
        Me.t15.Appearance = Appearance7
        Me.t15.Location = New System.Drawing.Point(80, 48)
        Me.t15.Name = "t15"
        Me.t15.Size = New System.Drawing.Size(20, 20)
        Me.t15.TabIndex = 4
        '
        't27
        '
        Appearance8.TextHAlignAsString = "Center"
        Me.t27.Appearance = Appearance8
        Me.t27.Location = New System.Drawing.Point(120, 68)
        Me.t27.Name = "t27"
        Me.t27.Size = New System.Drawing.Size(20, 20)
        Me.t27.TabIndex = 13
        '
        't26
        '
        Appearance9.TextHAlignAsString = "Center"
        Me.t26.Appearance = Appearance9
        Me.t26.Location = New System.Drawing.Point(100, 68)
        Me.t26.Name = "t26"
        Me.t26.Size = New System.Drawing.Size(20, 20)
        Me.t26.TabIndex = 12
        '
        't25
        '
        Appearance10.TextHAlignAsString = "Center"
        Me.t25.Appearance = Appearance10
        Me.t25.Location = New System.Drawing.Point(80, 68)
        Me.t25.Name = "t25"
        Me.t25.Size = New System.Drawing.Size(20, 20)
        Me.t25.TabIndex = 11
        '
        't24
        '
        Appearance11.TextHAlignAsString = "Center"
        Me.t24.Appearance = Appearance11
        Me.t24.Location = New System.Drawing.Point(60, 68)
        Me.t24.Name = "t24"
        Me.t24.Size = New System.Drawing.Size(20, 20)
        Me.t24.TabIndex = 10
        '
        't23
        '
        Appearance12.TextHAlignAsString = "Center"
        Me.t23.Appearance = Appearance12
        Me.t23.Location = New System.Drawing.Point(40, 68)
        Me.t23.Name = "t23"
        Me.t23.Size = New System.Drawing.Size(20, 20)
        Me.t23.TabIndex = 9
        '
        't22
        '
        Appearance13.TextHAlignAsString = "Center"
        Me.t22.Appearance = Appearance13
        Me.t22.Location = New System.Drawing.Point(20, 68)
        Me.t22.Name = "t22"
        Me.t22.Size = New System.Drawing.Size(20, 20)
        Me.t22.TabIndex = 8
        '
        't21
        '
        Appearance14.TextHAlignAsString = "Center"
        Me.t21.Appearance = Appearance14
        Me.t21.Location = New System.Drawing.Point(0, 68)
        Me.t21.Name = "t21"
        Me.t21.Size = New System.Drawing.Size(20, 20)
        Me.t21.TabIndex = 7
        '
        't47
        '
        Appearance15.TextHAlignAsString = "Center"
        Me.t47.Appearance = Appearance15
        Me.t47.Location = New System.Drawing.Point(120, 108)
        Me.t47.Name = "t47"
        Me.t47.Size = New System.Drawing.Size(20, 20)
        Me.t47.TabIndex = 27
        '
        't46
        '
        Appearance16.TextHAlignAsString = "Center"
        Me.t46.Appearance = Appearance16
        Me.t46.Location = New System.Drawing.Point(100, 108)
        Me.t46.Name = "t46"
        Me.t46.Size = New System.Drawing.Size(20, 20)
        Me.t46.TabIndex = 26
        '
        't45
        '
        Appearance17.TextHAlignAsString = "Center"
        Me.t45.Appearance = Appearance17
        Me.t45.Location = New System.Drawing.Point(80, 108)
        Me.t45.Name = "t45"
        Me.t45.Size = New System.Drawing.Size(20, 20)
        Me.t45.TabIndex = 25
        '
        't44
        '
        Appearance18.TextHAlignAsString = "Center"
        Me.t44.Appearance = Appearance18
        Me.t44.Location = New System.Drawing.Point(60, 108)
        Me.t44.Name = "t44"
        Me.t44.Size = New System.Drawing.Size(20, 20)
        Me.t44.TabIndex = 24
        '
        't43
        '
        Appearance19.TextHAlignAsString = "Center"
        Me.t43.Appearance = Appearance19
        Me.t43.Location = New System.Drawing.Point(40, 108)
        Me.t43.Name = "t43"
        Me.t43.Size = New System.Drawing.Size(20, 20)
        Me.t43.TabIndex = 23
        '
        't42
        '
        Appearance20.TextHAlignAsString = "Center"
        Me.t42.Appearance = Appearance20
        Me.t42.Location = New System.Drawing.Point(20, 108)
        Me.t42.Name = "t42"
        Me.t42.Size = New System.Drawing.Size(20, 20)
        Me.t42.TabIndex = 22
        '
        't41
        '
        Appearance21.TextHAlignAsString = "Center"
        Me.t41.Appearance = Appearance21
        Me.t41.Location = New System.Drawing.Point(0, 108)
        Me.t41.Name = "t41"
        Me.t41.Size = New System.Drawing.Size(20, 20)
        Me.t41.TabIndex = 21
        '
        't37
        '
        Appearance22.TextHAlignAsString = "Center"
        Me.t37.Appearance = Appearance22
        Me.t37.Location = New System.Drawing.Point(120, 88)
        Me.t37.Name = "t37"
        Me.t37.Size = New System.Drawing.Size(20, 20)
        Me.t37.TabIndex = 20
        '
        't36
        '
        Appearance23.TextHAlignAsString = "Center"
        Me.t36.Appearance = Appearance23
        Me.t36.Location = New System.Drawing.Point(100, 88)
        Me.t36.Name = "t36"
        Me.t36.Size = New System.Drawing.Size(20, 20)
        Me.t36.TabIndex = 19
        '
        't35
        '
        Appearance24.TextHAlignAsString = "Center"
        Me.t35.Appearance = Appearance24
        Me.t35.Location = New System.Drawing.Point(80, 88)
        Me.t35.Name = "t35"
        Me.t35.Size = New System.Drawing.Size(20, 20)
        Me.t35.TabIndex = 18
        '
        't34
        '
        Appearance25.TextHAlignAsString = "Center"
        Me.t34.Appearance = Appearance25
        Me.t34.Location = New System.Drawing.Point(60, 88)
        Me.t34.Name = "t34"
        Me.t34.Size = New System.Drawing.Size(20, 20)
        Me.t34.TabIndex = 17
        '
        't33
        '
        Appearance26.TextHAlignAsString = "Center"
        Me.t33.Appearance = Appearance26
        Me.t33.Location = New System.Drawing.Point(40, 88)
        Me.t33.Name = "t33"
        Me.t33.Size = New System.Drawing.Size(20, 20)
        Me.t33.TabIndex = 16
        '
        't32
        '
        Appearance27.TextHAlignAsString = "Center"
        Me.t32.Appearance = Appearance27
        Me.t32.Location = New System.Drawing.Point(20, 88)
        Me.t32.Name = "t32"
        Me.t32.Size = New System.Drawing.Size(20, 20)
        Me.t32.TabIndex = 15
        '
        't31
        '
        Appearance28.TextHAlignAsString = "Center"
        Me.t31.Appearance = Appearance28
        Me.t31.Location = New System.Drawing.Point(0, 88)
        Me.t31.Name = "t31"
        Me.t31.Size = New System.Drawing.Size(20, 20)
        Me.t31.TabIndex = 14
        '
        't63
        '
        Appearance29.TextHAlignAsString = "Center"
        Me.t63.Appearance = Appearance29
        Me.t63.Location = New System.Drawing.Point(40, 148)
        Me.t63.Name = "t63"
        Me.t63.Size = New System.Drawing.Size(20, 20)
        Me.t63.TabIndex = 37
        '
        't62
        '
        Appearance30.TextHAlignAsString = "Center"
        Me.t62.Appearance = Appearance30
        Me.t62.Location = New System.Drawing.Point(20, 148)
        Me.t62.Name = "t62"
        Me.t62.Size = New System.Drawing.Size(20, 20)
        Me.t62.TabIndex = 36
        '
        't61
        '
        Appearance31.TextHAlignAsString = "Center"
        Me.t61.Appearance = Appearance31
        Me.t61.Location = New System.Drawing.Point(0, 148)
        Me.t61.Name = "t61"
        Me.t61.Size = New System.Drawing.Size(20, 20)
        Me.t61.TabIndex = 35
        '
        't57
        '
        Appearance32.TextHAlignAsString = "Center"
        Me.t57.Appearance = Appearance32
        Me.t57.Location = New System.Drawing.Point(120, 128)
        Me.t57.Name = "t57"
        Me.t57.Size = New System.Drawing.Size(20, 20)
        Me.t57.TabIndex = 34
        Me.t57.UseMnemonic = False
        '
        't56
        '
        Appearance33.TextHAlignAsString = "Center"
        Me.t56.Appearance = Appearance33
        Me.t56.Location = New System.Drawing.Point(100, 128)
        Me.t56.Name = "t56"
        Me.t56.Size = New System.Drawing.Size(20, 20)
        Me.t56.TabIndex = 33
        '
        't55
        '
        Appearance34.TextHAlignAsString = "Center"
        Me.t55.Appearance = Appearance34
        Me.t55.Location = New System.Drawing.Point(80, 128)
        Me.t55.Name = "t55"
        Me.t55.Size = New System.Drawing.Size(20, 20)
        Me.t55.TabIndex = 32
        '
        't54
        '
        Appearance35.TextHAlignAsString = "Center"
        Me.t54.Appearance = Appearance35
        Me.t54.Location = New System.Drawing.Point(60, 128)
        Me.t54.Name = "t54"
        Me.t54.Size = New System.Drawing.Size(20, 20)
        Me.t54.TabIndex = 31
        '
        't53
        '
        Appearance36.TextHAlignAsString = "Center"
        Me.t53.Appearance = Appearance36
        Me.t53.Location = New System.Drawing.Point(40, 128)
        Me.t53.Name = "t53"
        Me.t53.Size = New System.Drawing.Size(20, 20)
        Me.t53.TabIndex = 30
        '
        't52
        '
        Appearance37.TextHAlignAsString = "Center"
        Me.t52.Appearance = Appearance37
        Me.t52.Location = New System.Drawing.Point(20, 128)
        Me.t52.Name = "t52"
        Me.t52.Size = New System.Drawing.Size(20, 20)
        Me.t52.TabIndex = 29
        '
        't51
        '
        Appearance38.TextHAlignAsString = "Center"
        Me.t51.Appearance = Appearance38
        Me.t51.Location = New System.Drawing.Point(0, 128)
        Me.t51.Name = "t51"
        Me.t51.Size = New System.Drawing.Size(20, 20)
        Me.t51.TabIndex = 28
        '
        'Label43
        '
        Appearance39.TextHAlignAsString = "Center"
        Me.Label43.Appearance = Appearance39
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(120, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(20, 20)
        Me.Label43.TabIndex = 48
        Me.Label43.Tag = "<LS:46#>"
        Me.Label43.Text = "N"
        '
        'Label44
        '
        Appearance40.TextHAlignAsString = "Center"
        Me.Label44.Appearance = Appearance40
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(100, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 20)
        Me.Label44.TabIndex = 47
        Me.Label44.Tag = "<LS:45#>"
        Me.Label44.Text = "S"
        '
        'Label45
        '
        Appearance41.TextHAlignAsString = "Center"
        Me.Label45.Appearance = Appearance41
        Me.Label45.ForeColor = System.Drawing.Color.Gray
        Me.Label45.Location = New System.Drawing.Point(80, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(20, 20)
        Me.Label45.TabIndex = 46
        Me.Label45.Tag = "<LS:44#>"
        Me.Label45.Text = "P"
        '
        'Label46
        '
        Appearance42.TextHAlignAsString = "Center"
        Me.Label46.Appearance = Appearance42
        Me.Label46.ForeColor = System.Drawing.Color.Gray
        Me.Label46.Location = New System.Drawing.Point(60, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(20, 20)
        Me.Label46.TabIndex = 45
        Me.Label46.Tag = "<LS:43#>"
        Me.Label46.Text = "Č"
        '
        'Label47
        '
        Appearance43.TextHAlignAsString = "Center"
        Me.Label47.Appearance = Appearance43
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(40, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(20, 20)
        Me.Label47.TabIndex = 44
        Me.Label47.Tag = "<LS:42#>"
        Me.Label47.Text = "S"
        '
        'Label48
        '
        Appearance44.TextHAlignAsString = "Center"
        Me.Label48.Appearance = Appearance44
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(20, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 20)
        Me.Label48.TabIndex = 43
        Me.Label48.Tag = "<LS:41#>"
        Me.Label48.Text = "U"
        '
        'Label49
        '
        Appearance45.TextHAlignAsString = "Center"
        Me.Label49.Appearance = Appearance45
        Me.Label49.ForeColor = System.Drawing.Color.Gray
        Me.Label49.Location = New System.Drawing.Point(0, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(20, 20)
        Me.Label49.TabIndex = 42
        Me.Label49.Tag = "<LS:40#>"
        Me.Label49.Text = "P"
        '
        'td1
        '
        Appearance46.TextHAlignAsString = "Center"
        Me.td1.Appearance = Appearance46
        Me.td1.Location = New System.Drawing.Point(152, 48)
        Me.td1.Name = "td1"
        Me.td1.Size = New System.Drawing.Size(20, 20)
        Me.td1.TabIndex = 49
        '
        'td2
        '
        Appearance47.TextHAlignAsString = "Center"
        Me.td2.Appearance = Appearance47
        Me.td2.Location = New System.Drawing.Point(152, 68)
        Me.td2.Name = "td2"
        Me.td2.Size = New System.Drawing.Size(20, 20)
        Me.td2.TabIndex = 50
        '
        'td3
        '
        Appearance48.TextHAlignAsString = "Center"
        Me.td3.Appearance = Appearance48
        Me.td3.Location = New System.Drawing.Point(152, 88)
        Me.td3.Name = "td3"
        Me.td3.Size = New System.Drawing.Size(20, 20)
        Me.td3.TabIndex = 51
        '
        'td4
        '
        Appearance49.TextHAlignAsString = "Center"
        Me.td4.Appearance = Appearance49
        Me.td4.Location = New System.Drawing.Point(152, 108)
        Me.td4.Name = "td4"
        Me.td4.Size = New System.Drawing.Size(20, 20)
        Me.td4.TabIndex = 52
        '
        'td5
        '
        Appearance50.TextHAlignAsString = "Center"
        Me.td5.Appearance = Appearance50
        Me.td5.Location = New System.Drawing.Point(152, 128)
        Me.td5.Name = "td5"
        Me.td5.Size = New System.Drawing.Size(20, 20)
        Me.td5.TabIndex = 53
        '
        'td6
        '
        Appearance51.TextHAlignAsString = "Center"
        Me.td6.Appearance = Appearance51
        Me.td6.Location = New System.Drawing.Point(152, 148)
        Me.td6.Name = "td6"
        Me.td6.Size = New System.Drawing.Size(20, 20)
        Me.td6.TabIndex = 54
        '
        'Label1
        '
        Appearance52.TextHAlignAsString = "Center"
        Me.Label1.Appearance = Appearance52
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(144, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 20)
        Me.Label1.TabIndex = 55
        Me.Label1.Tag = "<LS:47#>"
        Me.Label1.Text = "Týden"
        '
        'tMonth
        '
        Appearance53.TextHAlignAsString = "Center"
        Me.tMonth.Appearance = Appearance53
        Me.tMonth.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.tMonth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tMonth.Location = New System.Drawing.Point(0, 0)
        Me.tMonth.Name = "tMonth"
        Me.tMonth.Size = New System.Drawing.Size(180, 20)
        Me.tMonth.TabIndex = 56
        '
        'AX_KalendarDny
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tMonth)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.td6)
        Me.Controls.Add(Me.td5)
        Me.Controls.Add(Me.td4)
        Me.Controls.Add(Me.td3)
        Me.Controls.Add(Me.td2)
        Me.Controls.Add(Me.td1)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.t63)
        Me.Controls.Add(Me.t62)
        Me.Controls.Add(Me.t61)
        Me.Controls.Add(Me.t57)
        Me.Controls.Add(Me.t56)
        Me.Controls.Add(Me.t55)
        Me.Controls.Add(Me.t54)
        Me.Controls.Add(Me.t53)
        Me.Controls.Add(Me.t52)
        Me.Controls.Add(Me.t51)
        Me.Controls.Add(Me.t47)
        Me.Controls.Add(Me.t46)
        Me.Controls.Add(Me.t45)
        Me.Controls.Add(Me.t44)
        Me.Controls.Add(Me.t43)
        Me.Controls.Add(Me.t42)
        Me.Controls.Add(Me.t41)
        Me.Controls.Add(Me.t37)
        Me.Controls.Add(Me.t36)
        Me.Controls.Add(Me.t35)
        Me.Controls.Add(Me.t34)
        Me.Controls.Add(Me.t33)
        Me.Controls.Add(Me.t32)
        Me.Controls.Add(Me.t31)
        Me.Controls.Add(Me.t27)
        Me.Controls.Add(Me.t26)
        Me.Controls.Add(Me.t25)
        Me.Controls.Add(Me.t24)
        Me.Controls.Add(Me.t23)
        Me.Controls.Add(Me.t22)
        Me.Controls.Add(Me.t21)
        Me.Controls.Add(Me.t17)
        Me.Controls.Add(Me.t16)
        Me.Controls.Add(Me.t15)
        Me.Controls.Add(Me.t14)
        Me.Controls.Add(Me.t13)
        Me.Controls.Add(Me.t12)
        Me.Controls.Add(Me.t11)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "AX_KalendarDny"
        Me.Size = New System.Drawing.Size(180, 168)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
