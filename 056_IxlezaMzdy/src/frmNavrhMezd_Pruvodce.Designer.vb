<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNavrhMezd_Pruvodce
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstValidate = New Ixleza.Controls.IListView()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.tbWizard = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnPrev = New Ixleza.Controls.IStandardButton()
        Me.BtnNext = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.lstValidate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbWizard.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.cboMesic)
        Me.UltraTabPageControl1.Controls.Add(Me.cboRok)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(530, 313)
        '
        'cboMesic
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 16.0!
        Me.cboMesic.Appearance = Appearance1
        Me.cboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMesic.Location = New System.Drawing.Point(235, 168)
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(107, 32)
        Me.cboMesic.TabIndex = 373
        '
        'cboRok
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 16.0!
        Me.cboRok.Appearance = Appearance2
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok.Location = New System.Drawing.Point(235, 130)
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(107, 32)
        Me.cboRok.TabIndex = 371
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(165, 130)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(64, 32)
        Me.UltraLabel1.TabIndex = 372
        Me.UltraLabel1.Tag = "<LS:7#>"
        Me.UltraLabel1.Text = "Rok :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(165, 168)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(64, 32)
        Me.UltraLabel2.TabIndex = 374
        Me.UltraLabel2.Tag = "<LS:8#>"
        Me.UltraLabel2.Text = "Měsíc :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lstValidate)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(530, 313)
        '
        'lstValidate
        '
        Me.lstValidate.AutoTranslate = True
        Me.lstValidate.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstValidate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstValidate.Location = New System.Drawing.Point(0, 0)
        Me.lstValidate.Name = "lstValidate"
        Me.lstValidate.Size = New System.Drawing.Size(530, 313)
        Me.lstValidate.TabIndex = 0
        Me.lstValidate.Text = "UltraListView1"
        Me.lstValidate.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstValidate.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Me.lstValidate.ViewSettingsDetails.FullRowSelect = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Enabled = False
        Me.BtnOK.Location = New System.Drawing.Point(371, 15)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 375
        Me.BtnOK.Tag = "<LS:11#>"
        Me.BtnOK.Text = "Dokončit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(449, 15)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 376
        Me.BtnStorno.Tag = "<LS:12#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'tbWizard
        '
        Me.tbWizard.AutoTranslate = True
        Me.tbWizard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl1)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl2)
        Me.tbWizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbWizard.Location = New System.Drawing.Point(0, 0)
        Me.tbWizard.Name = "tbWizard"
        Me.tbWizard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbWizard.Size = New System.Drawing.Size(530, 313)
        Me.tbWizard.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.tbWizard.TabIndex = 382
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "<LS:142#>"
        UltraTab1.Text = "1. Období výplaty"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "<LS:143#>"
        UltraTab2.Text = "2. Validace období návrhu"
        Me.tbWizard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(530, 313)
        '
        'BtnPrev
        '
        Me.BtnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrev.AutoTranslate = True
        Me.BtnPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPrev.Enabled = False
        Me.BtnPrev.ForeColor = System.Drawing.Color.Black
        Me.BtnPrev.Location = New System.Drawing.Point(215, 15)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.ShowOutline = False
        Me.BtnPrev.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrev.TabIndex = 385
        Me.BtnPrev.Tag = "<LS:9#>"
        Me.BtnPrev.Text = "< Zpět"
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.AutoTranslate = True
        Me.BtnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnNext.ForeColor = System.Drawing.Color.Black
        Me.BtnNext.Location = New System.Drawing.Point(293, 15)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.ShowOutline = False
        Me.BtnNext.Size = New System.Drawing.Size(72, 25)
        Me.BtnNext.TabIndex = 384
        Me.BtnNext.Tag = "<LS:10#>"
        Me.BtnNext.Text = "Další >"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Průvodnce návrhem mezd"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(530, 42)
        Me.ICaptionEditForm1.TabIndex = 387
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbWizard)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 313)
        Me.Panel1.TabIndex = 388
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnPrev)
        Me.Panel2.Controls.Add(Me.BtnNext)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 355)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(530, 51)
        Me.Panel2.TabIndex = 389
        '
        'frmNavrhMezd_Pruvodce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(530, 406)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNavrhMezd_Pruvodce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:5#>"
        Me.Text = "Průvodce návrhem mezd"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.lstValidate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbWizard.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents tbWizard As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents BtnPrev As Ixleza.Controls.IStandardButton
    Public WithEvents BtnNext As Ixleza.Controls.IStandardButton
    Friend WithEvents lstValidate As Ixleza.Controls.IListView
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
