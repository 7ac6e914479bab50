<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStrukturaSkupina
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.chkLockCards = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.CboManager3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboManager2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboManager = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.tbPriority = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.txtCelniKod = New Ixleza.Controls.ITextEditor()
        CType(Me.chkLockCards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCelniKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkLockCards
        '
        Me.chkLockCards.AutoTranslate = True
        Me.chkLockCards.Location = New System.Drawing.Point(166, 113)
        Me.chkLockCards.Name = "chkLockCards"
        Me.chkLockCards.Size = New System.Drawing.Size(288, 20)
        Me.chkLockCards.TabIndex = 4
        Me.chkLockCards.Text = "Uzamknout karty pro úpravy ostatním osobám"
        '
        'ILabel5
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance1
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(31, 46)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(129, 19)
        Me.ILabel5.TabIndex = 10024
        Me.ILabel5.Text = "Zodpovědná osoba:"
        '
        'ILabel3
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance2
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(31, 88)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(129, 19)
        Me.ILabel3.TabIndex = 10023
        Me.ILabel3.Text = "Spravuje (2):"
        '
        'ILabel4
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance3
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(31, 67)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(129, 19)
        Me.ILabel4.TabIndex = 10022
        Me.ILabel4.Text = "Spravuje (1):"
        '
        'ILabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(31, 16)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(129, 21)
        Me.ILabel1.TabIndex = 10021
        Me.ILabel1.Text = "Název podskupiny:"
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(166, 16)
        Me.txtNazev.MaxLength = 100
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(288, 21)
        Me.txtNazev.TabIndex = 0
        '
        'CboManager3
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboManager3.Appearance = Appearance6
        Me.CboManager3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Me.CboManager3.ButtonAppearance = Appearance5
        Me.CboManager3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboManager3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboManager3.Location = New System.Drawing.Point(166, 88)
        Me.CboManager3.Name = "CboManager3"
        Me.CboManager3.Size = New System.Drawing.Size(288, 19)
        Me.CboManager3.TabIndex = 3
        Me.CboManager3.UseAppStyling = False
        Me.CboManager3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboManager2
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.CboManager2.Appearance = Appearance8
        Me.CboManager2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.Color.LightGray
        Me.CboManager2.ButtonAppearance = Appearance7
        Me.CboManager2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboManager2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboManager2.Location = New System.Drawing.Point(166, 67)
        Me.CboManager2.Name = "CboManager2"
        Me.CboManager2.Size = New System.Drawing.Size(288, 19)
        Me.CboManager2.TabIndex = 2
        Me.CboManager2.UseAppStyling = False
        Me.CboManager2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboManager
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.CboManager.Appearance = Appearance10
        Me.CboManager.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BackColor = System.Drawing.Color.LightGray
        Me.CboManager.ButtonAppearance = Appearance9
        Me.CboManager.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboManager.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboManager.Location = New System.Drawing.Point(166, 46)
        Me.CboManager.Name = "CboManager"
        Me.CboManager.Size = New System.Drawing.Size(288, 19)
        Me.CboManager.TabIndex = 1
        Me.CboManager.UseAppStyling = False
        Me.CboManager.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbPriority
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BackColor2 = System.Drawing.Color.Transparent
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.Color.Gray
        Me.tbPriority.Appearance = Appearance13
        Me.tbPriority.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.tbPriority.ButtonSettings.ButtonLocation = Infragistics.Win.UltraWinEditors.TrackBarButtonLocation.RightOrBottom
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.DecrementButtonAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.IncrementButtonAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.MaxButtonAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.MaxButtonHotTrackAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.tbPriority.ButtonSettings.MinButtonAppearance = Appearance18
        Me.tbPriority.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbPriority.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbPriority.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.tbPriority.Location = New System.Drawing.Point(166, 167)
        Me.tbPriority.MaxValue = 5
        Appearance19.BackColor = System.Drawing.Color.Gray
        Me.tbPriority.MidpointSettings.Appearance = Appearance19
        Me.tbPriority.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPriority.Name = "tbPriority"
        Me.tbPriority.Size = New System.Drawing.Size(288, 24)
        Me.tbPriority.TabIndex = 5
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.Image = My.Resources.Resources.tract_butto_blue_16
        Me.tbPriority.ThumbAppearance = Appearance20
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Me.tbPriority.TickmarkSettingsMajor.Appearance = Appearance21
        Me.tbPriority.TickmarkSettingsMajor.Frequency = 1
        Me.tbPriority.TickmarkSettingsMajor.Thickness = 15
        Me.tbPriority.TickmarkSettingsMajor.TrackOffset = 5
        Appearance22.BackColor = System.Drawing.Color.Gray
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Me.tbPriority.TickmarkSettingsMinor.Appearance = Appearance22
        Me.tbPriority.TickmarkSettingsMinor.Frequency = 1
        Me.tbPriority.TickmarkSettingsMinor.Location = Infragistics.Win.UltraWinEditors.TickmarkLocation.OppositeToThumb
        Me.tbPriority.TickmarkSettingsMinor.TrackOffset = 15
        Me.tbPriority.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.Color.LightGray
        Appearance23.BackColor2 = System.Drawing.Color.Silver
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbPriority.TrackAppearance = Appearance23
        Me.tbPriority.TrackThickness = 7
        Me.tbPriority.UseAppStyling = False
        Me.tbPriority.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance11
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(0, 167)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(160, 24)
        Me.ILabel2.TabIndex = 10028
        Me.ILabel2.Text = "Preference skupiny (0-5):"
        '
        'ILabel6
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance12
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(31, 216)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(129, 21)
        Me.ILabel6.TabIndex = 10030
        Me.ILabel6.Text = "Celní kód (intrastat):"
        '
        'txtCelniKod
        '
        Me.txtCelniKod.AutoTranslate = True
        Me.txtCelniKod.Location = New System.Drawing.Point(166, 216)
        Me.txtCelniKod.MaxLength = 100
        Me.txtCelniKod.Name = "txtCelniKod"
        Me.txtCelniKod.Size = New System.Drawing.Size(157, 21)
        Me.txtCelniKod.TabIndex = 10029
        '
        'frmStrukturaSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 319)
        Me.Controls.Add(Me.ILabel6)
        Me.Controls.Add(Me.txtCelniKod)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.tbPriority)
        Me.Controls.Add(Me.chkLockCards)
        Me.Controls.Add(Me.ILabel5)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.CboManager3)
        Me.Controls.Add(Me.CboManager2)
        Me.Controls.Add(Me.CboManager)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.tbPriority
        Me.Name = "frmStrukturaSkupina"
        Me.Text = "Produktová skupina"
        Me.Controls.SetChildIndex(Me.CboManager, 0)
        Me.Controls.SetChildIndex(Me.CboManager2, 0)
        Me.Controls.SetChildIndex(Me.CboManager3, 0)
        Me.Controls.SetChildIndex(Me.txtNazev, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.ILabel4, 0)
        Me.Controls.SetChildIndex(Me.ILabel3, 0)
        Me.Controls.SetChildIndex(Me.ILabel5, 0)
        Me.Controls.SetChildIndex(Me.chkLockCards, 0)
        Me.Controls.SetChildIndex(Me.tbPriority, 0)
        Me.Controls.SetChildIndex(Me.ILabel2, 0)
        Me.Controls.SetChildIndex(Me.txtCelniKod, 0)
        Me.Controls.SetChildIndex(Me.ILabel6, 0)
        CType(Me.chkLockCards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboManager3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPriority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCelniKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkLockCards As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents CboManager3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboManager2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboManager As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tbPriority As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtCelniKod As Ixleza.Controls.ITextEditor

End Class
