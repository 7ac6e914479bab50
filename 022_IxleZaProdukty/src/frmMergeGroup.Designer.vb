<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMergeGroup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMergeGroup))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("znacka")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("min")
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("max")
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("count")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.lstKarty = New Ixleza.Controls.IListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkUcto = New Ixleza.Controls.IStandardCheckBox()
        Me.chkMergeOld = New Ixleza.Controls.IStandardCheckBox()
        Me.pgPrubeh = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblInfo = New Ixleza.Controls.ILabel()
        Me.chkLocations = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6.SuspendLayout()
        CType(Me.lstKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMergeOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.Image = Global.IxleZa.Produkty.My.Resources.Resources.Warning_32
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Location = New System.Drawing.Point(477, 115)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel2.Size = New System.Drawing.Size(335, 62)
        Me.UltraLabel2.TabIndex = 432
        Me.UltraLabel2.Tag = "<LS:663#>"
        Me.UltraLabel2.Text = resources.GetString("UltraLabel2.Text")
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 361)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(844, 44)
        Me.Panel6.TabIndex = 431
        '
        'UltraLabel7
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(844, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(761, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Tag = "<LS:665#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.Location = New System.Drawing.Point(683, 11)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 278
        Me.BtnOK.Tag = "<LS:664#>"
        Me.BtnOK.Text = "Provést"
        '
        'lstKarty
        '
        Me.lstKarty.AutoTranslate = True
        Me.lstKarty.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstKarty.Dock = System.Windows.Forms.DockStyle.Left
        Me.lstKarty.Location = New System.Drawing.Point(0, 0)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Left"
        Me.lstKarty.MainColumn.ItemAppearance = Appearance3
        Me.lstKarty.MainColumn.Text = "Katalogové číslo"
        Me.lstKarty.Name = "lstKarty"
        Me.lstKarty.Size = New System.Drawing.Size(456, 361)
        UltraListViewSubItemColumn5.Key = "znacka"
        UltraListViewSubItemColumn5.Text = "Výrobce/značka"
        UltraListViewSubItemColumn6.Key = "min"
        UltraListViewSubItemColumn6.Text = "Nejstarší"
        UltraListViewSubItemColumn7.Key = "max"
        UltraListViewSubItemColumn7.Text = "Nejnovější"
        UltraListViewSubItemColumn8.Key = "count"
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn8.SubItemAppearance = Appearance4
        UltraListViewSubItemColumn8.Text = "Počet"
        Me.lstKarty.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn8})
        Me.lstKarty.TabIndex = 433
        Me.lstKarty.Text = "lstKarty"
        Me.lstKarty.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstKarty.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstKarty.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(456, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 361)
        Me.Panel1.TabIndex = 434
        '
        'chkUcto
        '
        Me.chkUcto.AutoTranslate = True
        Me.chkUcto.Location = New System.Drawing.Point(477, 49)
        Me.chkUcto.Name = "chkUcto"
        Me.chkUcto.Size = New System.Drawing.Size(335, 24)
        Me.chkUcto.TabIndex = 435
        Me.chkUcto.Tag = ""
        Me.chkUcto.Text = "Opravit účetní záznamy"
        '
        'chkMergeOld
        '
        Me.chkMergeOld.AutoTranslate = True
        Me.chkMergeOld.Location = New System.Drawing.Point(477, 19)
        Me.chkMergeOld.Name = "chkMergeOld"
        Me.chkMergeOld.Size = New System.Drawing.Size(335, 24)
        Me.chkMergeOld.TabIndex = 436
        Me.chkMergeOld.Tag = ""
        Me.chkMergeOld.Text = "Sloučit i karty s pohybem v předchozích letech"
        '
        'pgPrubeh
        '
        Me.pgPrubeh.Location = New System.Drawing.Point(477, 318)
        Me.pgPrubeh.Name = "pgPrubeh"
        Me.pgPrubeh.Size = New System.Drawing.Size(335, 23)
        Me.pgPrubeh.TabIndex = 437
        Me.pgPrubeh.Text = "[Formatted]"
        Me.pgPrubeh.Visible = False
        '
        'lblInfo
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblInfo.Appearance = Appearance5
        Me.lblInfo.AutoTranslate = True
        Me.lblInfo.Location = New System.Drawing.Point(477, 291)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(335, 21)
        Me.lblInfo.TabIndex = 438
        Me.lblInfo.Text = "---"
        Me.lblInfo.Visible = False
        '
        'chkLocations
        '
        Me.chkLocations.AutoTranslate = True
        Me.chkLocations.Location = New System.Drawing.Point(477, 79)
        Me.chkLocations.Name = "chkLocations"
        Me.chkLocations.Size = New System.Drawing.Size(335, 24)
        Me.chkLocations.TabIndex = 439
        Me.chkLocations.Tag = ""
        Me.chkLocations.Text = "Opravit účetní záznamy"
        '
        'frmMergeGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(844, 405)
        Me.Controls.Add(Me.chkLocations)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.pgPrubeh)
        Me.Controls.Add(Me.chkMergeOld)
        Me.Controls.Add(Me.chkUcto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lstKarty)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMergeGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sloučení zdvojených karet"
        Me.Panel6.ResumeLayout(False)
        CType(Me.lstKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMergeOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents lstKarty As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkUcto As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkMergeOld As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents pgPrubeh As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblInfo As Ixleza.Controls.ILabel
    Friend WithEvents chkLocations As Ixleza.Controls.IStandardCheckBox
End Class
