<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetMerneJednotky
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnSave = New Ixleza.Controls.IStandardButton
        Me.Cbo_MJednotka_Zakladni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label22 = New Ixleza.Controls.ILabel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.Panel6.SuspendLayout()
        CType(Me.Cbo_MJednotka_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnSave)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 108)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(404, 44)
        Me.Panel6.TabIndex = 29
        '
        'UltraLabel7
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(404, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(321, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.AutoTranslate = True
        Me.BtnSave.Location = New System.Drawing.Point(243, 10)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(72, 25)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Tag = ""
        Me.BtnSave.Text = "Uložit"
        '
        'Cbo_MJednotka_Zakladni
        '
        Me.Cbo_MJednotka_Zakladni.AccessibleDescription = "Editors"
        Me.Cbo_MJednotka_Zakladni.AccessibleName = "Editors"
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_MJednotka_Zakladni.Appearance = Appearance10
        Me.Cbo_MJednotka_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatButton
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.Cbo_MJednotka_Zakladni.ButtonsRight.Add(EditorButton1)
        Me.Cbo_MJednotka_Zakladni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatButton
        Me.Cbo_MJednotka_Zakladni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.Cbo_MJednotka_Zakladni.Location = New System.Drawing.Point(103, 59)
        Me.Cbo_MJednotka_Zakladni.Name = "Cbo_MJednotka_Zakladni"
        Me.Cbo_MJednotka_Zakladni.Size = New System.Drawing.Size(290, 19)
        Me.Cbo_MJednotka_Zakladni.TabIndex = 234
        Me.Cbo_MJednotka_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label22
        '
        Appearance43.FontData.ItalicAsString = "False"
        Appearance43.ForeColor = System.Drawing.Color.Black
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance43.TextVAlignAsString = "Middle"
        Me.Label22.Appearance = Appearance43
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(6, 61)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(91, 18)
        Me.Label22.TabIndex = 233
        Me.Label22.Tag = ""
        Me.Label22.Text = "Měrná jednotka :"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Hromadné nastavení MJ"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 4, 26, 11, 57, 5, 353)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 4, 26, 11, 57, 5, 353)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Fulltext
        Me.IxlezaCaption1.Description = "Vyberte MJ pro vybrané karty skupin"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Global.IxleZa.Produkty.My.Resources.Resources.Options_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(404, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.CurrentMonth
        Me.IxlezaCaption1.TabIndex = 28
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Main
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'frmSetMerneJednotky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 152)
        Me.Controls.Add(Me.Cbo_MJednotka_Zakladni)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "frmSetMerneJednotky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hromadné nastavení MJ"
        Me.Panel6.ResumeLayout(False)
        CType(Me.Cbo_MJednotka_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnSave As Ixleza.Controls.IStandardButton
    Friend WithEvents Cbo_MJednotka_Zakladni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label22 As Ixleza.Controls.ILabel

End Class
