<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVysledovkaDefinicePolozka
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.txtS1 = New Ixleza.Controls.ITextEditor
        Me.txtS2 = New Ixleza.Controls.ITextEditor
        Me.txtS3 = New Ixleza.Controls.ITextEditor
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.txtRadek = New Ixleza.Controls.ITextEditor
        Me.txtVzorec = New Ixleza.Controls.ITextEditor
        Me.chkVypocet = New Ixleza.Controls.IStandardCheckBox
        Me.btnOverit = New Ixleza.Controls.NButton(Me.components)
        CType(Me.txtS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRadek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVzorec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVypocet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(219, 26)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(30, 21)
        Me.ILabel1.TabIndex = 10003
        Me.ILabel1.Text = "S1:"
        '
        'ILabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(302, 26)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(32, 21)
        Me.ILabel2.TabIndex = 10004
        Me.ILabel2.Text = "S2:"
        '
        'ILabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance3
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(382, 26)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(32, 21)
        Me.ILabel3.TabIndex = 10005
        Me.ILabel3.Text = "S3:"
        '
        'ILabel4
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance4
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(12, 50)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(133, 21)
        Me.ILabel4.TabIndex = 10006
        Me.ILabel4.Text = "Název položky:"
        '
        'ILabel5
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance5
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(12, 26)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(133, 21)
        Me.ILabel5.TabIndex = 10007
        Me.ILabel5.Text = "Řádek:"
        '
        'ILabel6
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance6
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(12, 96)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(133, 21)
        Me.ILabel6.TabIndex = 10008
        Me.ILabel6.Text = "Funkce pro výpočet:"
        '
        'txtS1
        '
        Me.txtS1.AutoTranslate = True
        Me.txtS1.Location = New System.Drawing.Point(255, 26)
        Me.txtS1.MaxLength = 3
        Me.txtS1.Name = "txtS1"
        Me.txtS1.Size = New System.Drawing.Size(41, 21)
        Me.txtS1.TabIndex = 1
        '
        'txtS2
        '
        Me.txtS2.AutoTranslate = True
        Me.txtS2.Location = New System.Drawing.Point(339, 26)
        Me.txtS2.MaxLength = 3
        Me.txtS2.Name = "txtS2"
        Me.txtS2.Size = New System.Drawing.Size(41, 21)
        Me.txtS2.TabIndex = 2
        '
        'txtS3
        '
        Me.txtS3.AutoTranslate = True
        Me.txtS3.Location = New System.Drawing.Point(419, 26)
        Me.txtS3.MaxLength = 3
        Me.txtS3.Name = "txtS3"
        Me.txtS3.Size = New System.Drawing.Size(41, 21)
        Me.txtS3.TabIndex = 3
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(151, 50)
        Me.txtNazev.MaxLength = 100
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(309, 21)
        Me.txtNazev.TabIndex = 4
        '
        'txtRadek
        '
        Me.txtRadek.AutoTranslate = True
        Me.txtRadek.Location = New System.Drawing.Point(151, 26)
        Me.txtRadek.MaxLength = 3
        Me.txtRadek.Name = "txtRadek"
        Me.txtRadek.Size = New System.Drawing.Size(41, 21)
        Me.txtRadek.TabIndex = 0
        '
        'txtVzorec
        '
        Me.txtVzorec.AlwaysInEditMode = True
        Appearance7.TextVAlignAsString = "Top"
        Me.txtVzorec.Appearance = Appearance7
        Me.txtVzorec.AutoSize = False
        Me.txtVzorec.AutoTranslate = True
        Me.txtVzorec.Location = New System.Drawing.Point(151, 96)
        Me.txtVzorec.MaxLength = 150
        Me.txtVzorec.Name = "txtVzorec"
        Me.txtVzorec.Size = New System.Drawing.Size(309, 54)
        Me.txtVzorec.TabIndex = 6
        '
        'chkVypocet
        '
        Me.chkVypocet.AutoTranslate = True
        Me.chkVypocet.Location = New System.Drawing.Point(151, 74)
        Me.chkVypocet.Name = "chkVypocet"
        Me.chkVypocet.Size = New System.Drawing.Size(309, 20)
        Me.chkVypocet.TabIndex = 5
        Me.chkVypocet.Text = "Řádek obsahuje výpočet"
        '
        'btnOverit
        '
        Appearance8.BackColor = System.Drawing.Color.LightGray
        Appearance8.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.Image = My.Resources.Resources.function_16
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.btnOverit.Appearance = Appearance8
        Me.btnOverit.AutoTranslate = True
        Me.btnOverit.BorderStyleInner = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.btnOverit.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnOverit.Checked = False
        Appearance10.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance10.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.btnOverit.HotTrackAppearance = Appearance10
        Me.btnOverit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnOverit.Location = New System.Drawing.Point(339, 156)
        Me.btnOverit.Name = "btnOverit"
        Me.btnOverit.Size = New System.Drawing.Size(121, 29)
        Me.btnOverit.TabIndex = 7
        Me.btnOverit.Text = "Ověřit vzorec"
        Me.btnOverit.UseAppStyling = False
        Me.btnOverit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOverit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmVysledovkaDefinicePolozka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 261)
        Me.Controls.Add(Me.btnOverit)
        Me.Controls.Add(Me.chkVypocet)
        Me.Controls.Add(Me.txtVzorec)
        Me.Controls.Add(Me.txtRadek)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.txtS3)
        Me.Controls.Add(Me.txtS2)
        Me.Controls.Add(Me.txtS1)
        Me.Controls.Add(Me.ILabel6)
        Me.Controls.Add(Me.ILabel5)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.ILabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.txtVzorec
        Me.Name = "frmVysledovkaDefinicePolozka"
        Me.Text = "Položka výkazu"
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.ILabel2, 0)
        Me.Controls.SetChildIndex(Me.ILabel3, 0)
        Me.Controls.SetChildIndex(Me.ILabel4, 0)
        Me.Controls.SetChildIndex(Me.ILabel5, 0)
        Me.Controls.SetChildIndex(Me.ILabel6, 0)
        Me.Controls.SetChildIndex(Me.txtS1, 0)
        Me.Controls.SetChildIndex(Me.txtS2, 0)
        Me.Controls.SetChildIndex(Me.txtS3, 0)
        Me.Controls.SetChildIndex(Me.txtNazev, 0)
        Me.Controls.SetChildIndex(Me.txtRadek, 0)
        Me.Controls.SetChildIndex(Me.txtVzorec, 0)
        Me.Controls.SetChildIndex(Me.chkVypocet, 0)
        Me.Controls.SetChildIndex(Me.btnOverit, 0)
        CType(Me.txtS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRadek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVzorec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVypocet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtS1 As Ixleza.Controls.ITextEditor
    Friend WithEvents txtS2 As Ixleza.Controls.ITextEditor
    Friend WithEvents txtS3 As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents txtRadek As Ixleza.Controls.ITextEditor
    Friend WithEvents txtVzorec As Ixleza.Controls.ITextEditor
    Friend WithEvents chkVypocet As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnOverit As Ixleza.Controls.NButton
End Class
