Imports Ixleza.Controls
Imports Infragistics
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFavoritesItemEdit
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblSystemName = New Ixleza.Controls.ILabel
        Me.txtVlastniNazev = New Ixleza.Controls.ITextEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.txtPopis = New Ixleza.Controls.ITextEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.cboZkratka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkBeginGroup = New Ixleza.Controls.IStandardCheckBox
        CType(Me.txtVlastniNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZkratka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBeginGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(410, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(332, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:151#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 19)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Systémový název :"
        '
        'UltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 48)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 21)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Vlastní název :"
        '
        'lblSystemName
        '
        Me.lblSystemName.AutoTranslate = True
        Me.lblSystemName.Location = New System.Drawing.Point(118, 20)
        Me.lblSystemName.Name = "lblSystemName"
        Me.lblSystemName.Size = New System.Drawing.Size(318, 24)
        Me.lblSystemName.TabIndex = 1
        Me.lblSystemName.Text = "UltraLabel4"
        '
        'txtVlastniNazev
        '
        Me.txtVlastniNazev.AutoTranslate = True
        Me.txtVlastniNazev.Location = New System.Drawing.Point(119, 48)
        Me.txtVlastniNazev.Name = "txtVlastniNazev"
        Me.txtVlastniNazev.Size = New System.Drawing.Size(338, 21)
        Me.txtVlastniNazev.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 252)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 44)
        Me.Panel1.TabIndex = 4
        '
        'UltraLabel3
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(492, 1)
        Me.UltraLabel3.TabIndex = 9
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPopis
        '
        Me.txtPopis.AlwaysInEditMode = True
        Me.txtPopis.AutoTranslate = True
        Me.txtPopis.Location = New System.Drawing.Point(119, 75)
        Me.txtPopis.Multiline = True
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Size = New System.Drawing.Size(337, 83)
        Me.txtPopis.TabIndex = 5
        '
        'UltraLabel4
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(11, 75)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(100, 21)
        Me.UltraLabel4.TabIndex = 6
        Me.UltraLabel4.Text = "Popis (v menu):"
        '
        'UltraLabel5
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(12, 164)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(100, 21)
        Me.UltraLabel5.TabIndex = 7
        Me.UltraLabel5.Text = "Zkratka:"
        '
        'cboZkratka
        '
        Me.cboZkratka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboZkratka.Location = New System.Drawing.Point(119, 164)
        Me.cboZkratka.Name = "cboZkratka"
        Me.cboZkratka.Size = New System.Drawing.Size(165, 21)
        Me.cboZkratka.TabIndex = 360
        '
        'chkBeginGroup
        '
        Me.chkBeginGroup.AutoTranslate = True
        Me.chkBeginGroup.Location = New System.Drawing.Point(119, 191)
        Me.chkBeginGroup.Name = "chkBeginGroup"
        Me.chkBeginGroup.Size = New System.Drawing.Size(316, 19)
        Me.chkBeginGroup.TabIndex = 361
        Me.chkBeginGroup.Text = "Začátek skupiny"
        '
        'frmFavoritesItemEdit
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(492, 296)
        Me.Controls.Add(Me.chkBeginGroup)
        Me.Controls.Add(Me.cboZkratka)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.txtPopis)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtVlastniNazev)
        Me.Controls.Add(Me.lblSystemName)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFavoritesItemEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Oblíbená položka"
        CType(Me.txtVlastniNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZkratka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBeginGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblSystemName As Ixleza.Controls.ILabel
    Friend WithEvents txtVlastniNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboZkratka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkBeginGroup As Ixleza.Controls.IStandardCheckBox
End Class
