<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportResult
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor
        Me.GbChyby = New Ixleza.Controls.IGroupBox
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.LbFile = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.LbSuccessfulAdd = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.LbIgnoredAdd = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.LbUnSuccessfulAdd = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GbChyby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbChyby.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor1.Location = New System.Drawing.Point(6, 19)
        Me.UltraTextEditor1.Multiline = True
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.UltraTextEditor1.Size = New System.Drawing.Size(389, 117)
        Me.UltraTextEditor1.TabIndex = 25
        Me.UltraTextEditor1.TabStop = False
        '
        'GbChyby
        '
        Me.GbChyby.Controls.Add(Me.UltraTextEditor1)
        Me.GbChyby.Location = New System.Drawing.Point(12, 170)
        Me.GbChyby.Name = "GbChyby"
        Me.GbChyby.Size = New System.Drawing.Size(401, 143)
        Me.GbChyby.TabIndex = 2
        Me.GbChyby.Text = "Report importu"
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(425, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(344, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:63#>"
        Me.BtnStorno.Text = "OK"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 348)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(425, 44)
        Me.Panel6.TabIndex = 435
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 63)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(68, 23)
        Me.UltraLabel1.TabIndex = 437
        Me.UltraLabel1.Text = "Ze souboru:"
        '
        'LbFile
        '
        Me.LbFile.Location = New System.Drawing.Point(86, 63)
        Me.LbFile.Name = "LbFile"
        Me.LbFile.Size = New System.Drawing.Size(321, 23)
        Me.LbFile.TabIndex = 438
        Me.LbFile.Text = "C:/"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 92)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(174, 23)
        Me.UltraLabel3.TabIndex = 439
        Me.UltraLabel3.Text = "bylo úspěšně naimportovano"
        '
        'LbSuccessfulAdd
        '
        Me.LbSuccessfulAdd.Location = New System.Drawing.Point(167, 92)
        Me.LbSuccessfulAdd.Name = "LbSuccessfulAdd"
        Me.LbSuccessfulAdd.Size = New System.Drawing.Size(28, 23)
        Me.LbSuccessfulAdd.TabIndex = 440
        Me.LbSuccessfulAdd.Text = "0"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(201, 92)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel5.TabIndex = 441
        Me.UltraLabel5.Text = "záznamů."
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(201, 116)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel6.TabIndex = 444
        Me.UltraLabel6.Text = "záznamů."
        '
        'LbIgnoredAdd
        '
        Me.LbIgnoredAdd.Location = New System.Drawing.Point(167, 116)
        Me.LbIgnoredAdd.Name = "LbIgnoredAdd"
        Me.LbIgnoredAdd.Size = New System.Drawing.Size(28, 23)
        Me.LbIgnoredAdd.TabIndex = 443
        Me.LbIgnoredAdd.Text = "0"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(12, 116)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(174, 23)
        Me.UltraLabel9.TabIndex = 442
        Me.UltraLabel9.Text = "bylo ignorovano"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Výsledek importu"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 9, 24, 14, 7, 28, 674)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 9, 24, 14, 7, 28, 674)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Vse
        Me.IxlezaCaption1.Description = "Detaily importu uhrad ze souboru"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Info_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(425, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.TentoRok
        Me.IxlezaCaption1.TabIndex = 436
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.PetTisic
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 324)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 448
        Me.Label1.Text = "Uložit report do souboru:"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(201, 141)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel2.TabIndex = 451
        Me.UltraLabel2.Text = "záznamů."
        '
        'LbUnSuccessfulAdd
        '
        Me.LbUnSuccessfulAdd.Location = New System.Drawing.Point(167, 141)
        Me.LbUnSuccessfulAdd.Name = "LbUnSuccessfulAdd"
        Me.LbUnSuccessfulAdd.Size = New System.Drawing.Size(28, 23)
        Me.LbUnSuccessfulAdd.TabIndex = 450
        Me.LbUnSuccessfulAdd.Text = "0"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(12, 141)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(174, 23)
        Me.UltraLabel8.TabIndex = 449
        Me.UltraLabel8.Text = "bylo nenaimportovano"
        '
        'UltraButton1
        '
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UltraButton1.Location = New System.Drawing.Point(139, 319)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton1.TabIndex = 452
        Me.UltraButton1.Text = "Uložit"
        '
        'FrmImportResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(425, 392)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.LbUnSuccessfulAdd)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.LbIgnoredAdd)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.LbSuccessfulAdd)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.LbFile)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.GbChyby)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImportResult"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výsledek importu"
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GbChyby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbChyby.ResumeLayout(False)
        Me.GbChyby.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Friend WithEvents GbChyby As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LbFile As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents LbSuccessfulAdd As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents LbIgnoredAdd As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents LbUnSuccessfulAdd As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
End Class
