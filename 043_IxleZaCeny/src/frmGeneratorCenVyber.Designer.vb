<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneratorCenVyber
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox()
        Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkJenVybranyRegionalniCenik = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNavrhnoutMOC = New Ixleza.Controls.IStandardCheckBox()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.Panel2.SuspendLayout()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNavrhnoutMOC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.BtnCancel)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 287)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(703, 44)
        Me.Panel2.TabIndex = 387
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(703, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(621, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:331#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(543, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = "<LS:330#>"
        Me.BtnOK.Text = "Spustit"
        '
        'chkPrepsatZamcene
        '
        Appearance2.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepsatZamcene.Appearance = Appearance2
        Me.chkPrepsatZamcene.AutoTranslate = True
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(198, 87)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(278, 26)
        Me.chkPrepsatZamcene.TabIndex = 394
        Me.chkPrepsatZamcene.Tag = ""
        Me.chkPrepsatZamcene.Text = "Přepsat karty se zamčeným nastavením cen"
        '
        'cboRegionalniCenik
        '
        Me.cboRegionalniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRegionalniCenik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboRegionalniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRegionalniCenik.Enabled = False
        Me.cboRegionalniCenik.Location = New System.Drawing.Point(198, 21)
        Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
        Me.cboRegionalniCenik.Size = New System.Drawing.Size(202, 19)
        Me.cboRegionalniCenik.TabIndex = 391
        Me.cboRegionalniCenik.Tag = ""
        Me.cboRegionalniCenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.chkPrepsatZamcene)
        Me.Panel1.Controls.Add(Me.cboRegionalniCenik)
        Me.Panel1.Controls.Add(Me.chkJenVybranyRegionalniCenik)
        Me.Panel1.Controls.Add(Me.chkNavrhnoutMOC)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(703, 283)
        Me.Panel1.TabIndex = 388
        '
        'chkJenVybranyRegionalniCenik
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.chkJenVybranyRegionalniCenik.Appearance = Appearance3
        Me.chkJenVybranyRegionalniCenik.AutoTranslate = True
        Me.chkJenVybranyRegionalniCenik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJenVybranyRegionalniCenik.Location = New System.Drawing.Point(12, 21)
        Me.chkJenVybranyRegionalniCenik.Name = "chkJenVybranyRegionalniCenik"
        Me.chkJenVybranyRegionalniCenik.Size = New System.Drawing.Size(182, 19)
        Me.chkJenVybranyRegionalniCenik.TabIndex = 390
        Me.chkJenVybranyRegionalniCenik.Tag = ""
        Me.chkJenVybranyRegionalniCenik.Text = "Jen vybraný regionální ceník"
        '
        'chkNavrhnoutMOC
        '
        Me.chkNavrhnoutMOC.AutoTranslate = True
        Me.chkNavrhnoutMOC.Location = New System.Drawing.Point(198, 51)
        Me.chkNavrhnoutMOC.Name = "chkNavrhnoutMOC"
        Me.chkNavrhnoutMOC.Size = New System.Drawing.Size(470, 30)
        Me.chkNavrhnoutMOC.TabIndex = 384
        Me.chkNavrhnoutMOC.Tag = ""
        Me.chkNavrhnoutMOC.Text = "Vytvořit maloobchodní ceny dle nákupního ceníku a přepočítat ceny v cenových hladi" & _
            "nách"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Vytvoření prodejních cen (vybrané karty)"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 7, 20, 14, 52, 24, 564)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 7, 20, 14, 52, 24, 564)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.UplneSlovo
        Me.IxlezaCaption1.Description = "Nástroj k vytvoření prodejních cen dle nastavených parametrů"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Wizard1
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(703, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.none
        Me.IxlezaCaption1.TabIndex = 389
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.TOP_5000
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
        'frmGeneratorCenVyber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 331)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmGeneratorCenVyber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výpočet cen"
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNavrhnoutMOC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents cboRegionalniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkJenVybranyRegionalniCenik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNavrhnoutMOC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
End Class
