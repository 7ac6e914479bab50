<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetQuantityMJ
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
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnSelect = New Ixleza.Controls.IStandardButton()
        Me.nmQuantityMJ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.Panel6.SuspendLayout()
        CType(Me.nmQuantityMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Hromadné nastavení počtu MJ v balení"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 4, 26, 11, 57, 5, 913)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 4, 26, 11, 57, 5, 913)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.CiselnaRada
        Me.IxlezaCaption1.Description = "Zadejte počet MJ v balení pro vybrané karty skupin"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Global.IxleZa.Produkty.My.Resources.Resources.Options_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(404, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Month
        Me.IxlezaCaption1.TabIndex = 28
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.TopItem5000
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
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnSelect)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 108)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(404, 44)
        Me.Panel6.TabIndex = 29
        '
        'UltraLabel7
        '
        Appearance19.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance19.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance19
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
        'BtnSelect
        '
        Me.BtnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSelect.AutoTranslate = True
        Me.BtnSelect.Location = New System.Drawing.Point(243, 10)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(72, 25)
        Me.BtnSelect.TabIndex = 0
        Me.BtnSelect.Tag = ""
        Me.BtnSelect.Text = "Uložit"
        '
        'nmQuantityMJ
        '
        Me.nmQuantityMJ.AutoSize = False
        Me.nmQuantityMJ.FormatString = "#0.00"
        Me.nmQuantityMJ.Location = New System.Drawing.Point(120, 65)
        Me.nmQuantityMJ.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmQuantityMJ.MaskInput = "nnnn.nn"
        Me.nmQuantityMJ.MinValue = 0
        Me.nmQuantityMJ.Name = "nmQuantityMJ"
        Me.nmQuantityMJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmQuantityMJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmQuantityMJ.Size = New System.Drawing.Size(93, 21)
        Me.nmQuantityMJ.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmQuantityMJ.TabIndex = 10052
        Me.nmQuantityMJ.Value = 1.0R
        '
        'ILabel4
        '
        Appearance20.FontData.ItalicAsString = "False"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.None
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance20
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel4.ForeColor = System.Drawing.Color.Gray
        Me.ILabel4.Location = New System.Drawing.Point(8, 65)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(106, 21)
        Me.ILabel4.TabIndex = 10051
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Počet MJ v balení :"
        '
        'frmSetQuantityMJ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 152)
        Me.Controls.Add(Me.nmQuantityMJ)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "frmSetQuantityMJ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hromadné nastavení počtu kusů v balení"
        Me.Panel6.ResumeLayout(False)
        CType(Me.nmQuantityMJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnSelect As Ixleza.Controls.IStandardButton
    Friend WithEvents nmQuantityMJ As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
End Class
