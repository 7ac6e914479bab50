<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRozvahaDefinicePolozka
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnOverit = New Ixleza.Controls.NButton(Me.components)
        Me.chkVypocet = New Ixleza.Controls.IStandardCheckBox
        Me.txtVzorec = New Ixleza.Controls.ITextEditor
        Me.txtRadek = New Ixleza.Controls.ITextEditor
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.txtS3 = New Ixleza.Controls.ITextEditor
        Me.txtS2 = New Ixleza.Controls.ITextEditor
        Me.txtS1 = New Ixleza.Controls.ITextEditor
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        CType(Me.chkVypocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVzorec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRadek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOverit
        '
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance1.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.Image = My.Resources.Resources.function_16
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnOverit.Appearance = Appearance1
        Me.btnOverit.AutoTranslate = True
        Me.btnOverit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnOverit.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnOverit.Checked = False
        Appearance2.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.btnOverit.HotTrackAppearance = Appearance2
        Me.btnOverit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnOverit.Location = New System.Drawing.Point(345, 155)
        Me.btnOverit.Name = "btnOverit"
        Me.btnOverit.Size = New System.Drawing.Size(121, 29)
        Me.btnOverit.TabIndex = 7
        Me.btnOverit.Text = "Ověřit vzorec"
        Me.btnOverit.UseAppStyling = False
        Me.btnOverit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOverit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkVypocet
        '
        Me.chkVypocet.AutoTranslate = True
        Me.chkVypocet.Location = New System.Drawing.Point(157, 73)
        Me.chkVypocet.Name = "chkVypocet"
        Me.chkVypocet.Size = New System.Drawing.Size(309, 20)
        Me.chkVypocet.TabIndex = 5
        Me.chkVypocet.Text = "Řádek obsahuje výpočet"
        '
        'txtVzorec
        '
        Me.txtVzorec.AlwaysInEditMode = True
        Appearance3.TextVAlignAsString = "Top"
        Me.txtVzorec.Appearance = Appearance3
        Me.txtVzorec.AutoSize = False
        Me.txtVzorec.AutoTranslate = True
        Me.txtVzorec.Location = New System.Drawing.Point(157, 95)
        Me.txtVzorec.MaxLength = 150
        Me.txtVzorec.Name = "txtVzorec"
        Me.txtVzorec.Size = New System.Drawing.Size(309, 54)
        Me.txtVzorec.TabIndex = 6
        '
        'txtRadek
        '
        Me.txtRadek.AutoTranslate = True
        Me.txtRadek.Location = New System.Drawing.Point(157, 25)
        Me.txtRadek.MaxLength = 3
        Me.txtRadek.Name = "txtRadek"
        Me.txtRadek.Size = New System.Drawing.Size(41, 21)
        Me.txtRadek.TabIndex = 0
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(157, 49)
        Me.txtNazev.MaxLength = 100
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(309, 21)
        Me.txtNazev.TabIndex = 4
        '
        'txtS3
        '
        Me.txtS3.AutoTranslate = True
        Me.txtS3.Location = New System.Drawing.Point(425, 25)
        Me.txtS3.MaxLength = 3
        Me.txtS3.Name = "txtS3"
        Me.txtS3.Size = New System.Drawing.Size(41, 21)
        Me.txtS3.TabIndex = 3
        '
        'txtS2
        '
        Me.txtS2.AutoTranslate = True
        Me.txtS2.Location = New System.Drawing.Point(345, 25)
        Me.txtS2.MaxLength = 3
        Me.txtS2.Name = "txtS2"
        Me.txtS2.Size = New System.Drawing.Size(41, 21)
        Me.txtS2.TabIndex = 2
        '
        'txtS1
        '
        Me.txtS1.AutoTranslate = True
        Me.txtS1.Location = New System.Drawing.Point(261, 25)
        Me.txtS1.MaxLength = 3
        Me.txtS1.Name = "txtS1"
        Me.txtS1.Size = New System.Drawing.Size(41, 21)
        Me.txtS1.TabIndex = 1
        '
        'ILabel6
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance4
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(18, 95)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(133, 21)
        Me.ILabel6.TabIndex = 10022
        Me.ILabel6.Text = "Funkce pro výpočet:"
        '
        'ILabel5
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance5
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(18, 25)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(133, 21)
        Me.ILabel5.TabIndex = 10021
        Me.ILabel5.Text = "Řádek:"
        '
        'ILabel4
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance6
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(18, 49)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(133, 21)
        Me.ILabel4.TabIndex = 10020
        Me.ILabel4.Text = "Název položky:"
        '
        'ILabel3
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance7
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(388, 25)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(32, 21)
        Me.ILabel3.TabIndex = 10019
        Me.ILabel3.Text = "S3:"
        '
        'ILabel2
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance8
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(308, 25)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(32, 21)
        Me.ILabel2.TabIndex = 10018
        Me.ILabel2.Text = "S2:"
        '
        'ILabel1
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance9
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(225, 25)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(30, 21)
        Me.ILabel1.TabIndex = 10017
        Me.ILabel1.Text = "S1:"
        '
        'frmRozvahaDefinicePolozka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 257)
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
        Me.Name = "frmRozvahaDefinicePolozka"
        Me.Text = "Položky výkazu"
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
        CType(Me.chkVypocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVzorec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRadek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOverit As Ixleza.Controls.NButton
    Friend WithEvents chkVypocet As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtVzorec As Ixleza.Controls.ITextEditor
    Friend WithEvents txtRadek As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents txtS3 As Ixleza.Controls.ITextEditor
    Friend WithEvents txtS2 As Ixleza.Controls.ITextEditor
    Friend WithEvents txtS1 As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
End Class
