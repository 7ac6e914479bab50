Imports Ixleza.Core.NET
Imports Core.NETCore.Database
Imports Core.NETCore.Users
Imports Core.NETCore.Logs
Imports Core.NETCore.Common
Imports Ixleza.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvancedReport_Rights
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
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItem1() As Infragistics.Win.UltraWinListView.UltraListViewSubItem = New Infragistics.Win.UltraWinListView.UltraListViewSubItem() {New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), Nothing}
        Dim UltraListViewItem1 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, UltraListViewSubItem1, Nothing)
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("R1")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("R2")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("R3")
        Appearance2 = New Infragistics.Win.Appearance
        Me.chkOpravneni = New Ixleza.Controls.IStandardCheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.AxCaption1 = New Core.AXCaption
        Me.lstGroups = New Ixleza.Controls.IListView
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.Panel1.SuspendLayout()
        CType(Me.lstGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkOpravneni
        '
        Me.chkOpravneni.Location = New System.Drawing.Point(12, 263)
        Me.chkOpravneni.Name = "chkOpravneni"
        Me.chkOpravneni.Size = New System.Drawing.Size(21, 26)
        Me.chkOpravneni.TabIndex = 382
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 456)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(815, 44)
        Me.Panel1.TabIndex = 378
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(815, 1)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.TextRenderingMode = CType(0, Infragistics.Win.TextRenderingMode)
        Me.UltraLabel2.UseAppStyling = True
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(733, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowFocusRect = False
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.TabStop = False
        Me.BtnStorno.Text = "Storno"
        Me.BtnStorno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.Location = New System.Drawing.Point(655, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowFocusRect = False
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.TabStop = False
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Oprávnění pro Advanced report"
        Me.AxCaption1.Description = "Nastavení oprávnění pro Advanced report."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Nothing
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(815, 75)
        Me.AxCaption1.TabIndex = 379
        '
        'lstGroups
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.BorderColor2 = System.Drawing.Color.Silver
        Appearance3.FontData.Name = "Tahoma"
        Me.lstGroups.Appearance = Appearance3
        Me.lstGroups.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lstGroups.GroupHeaderMargins.Bottom = 5
        Me.lstGroups.GroupHeaderMargins.Left = 5
        Me.lstGroups.GroupHeaderMargins.Right = 5
        Me.lstGroups.GroupHeaderMargins.Top = 5
        UltraListViewItem1.Key = "ee"
        Me.lstGroups.Items.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewItem() {UltraListViewItem1})
        Me.lstGroups.Location = New System.Drawing.Point(34, 88)
        Me.lstGroups.MainColumn.DataType = GetType(String)
        Me.lstGroups.MainColumn.EditorControl = Me.txtNazev
        Me.lstGroups.MainColumn.Key = "Obdobi"
        Me.lstGroups.MainColumn.Text = "Uživatel/skupina"
        Me.lstGroups.MainColumn.Width = 250
        Me.lstGroups.Margin = New System.Windows.Forms.Padding(10)
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(579, 328)
        UltraListViewSubItemColumn1.DataType = GetType(String)
        UltraListViewSubItemColumn1.EditorControl = Me.chkOpravneni
        UltraListViewSubItemColumn1.Key = "R1"
        UltraListViewSubItemColumn1.Text = "Vidět"
        UltraListViewSubItemColumn1.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[True]
        UltraListViewSubItemColumn1.VisibleInTilesView = Infragistics.Win.DefaultableBoolean.[True]
        UltraListViewSubItemColumn1.VisibleInToolTip = Infragistics.Win.DefaultableBoolean.[True]
        UltraListViewSubItemColumn1.Width = 40
        UltraListViewSubItemColumn2.DataType = GetType(Boolean)
        UltraListViewSubItemColumn2.EditorControl = Me.chkOpravneni
        UltraListViewSubItemColumn2.Key = "R2"
        UltraListViewSubItemColumn2.Text = "Tisknout"
        UltraListViewSubItemColumn2.Width = 40
        UltraListViewSubItemColumn3.DataType = GetType(Boolean)
        UltraListViewSubItemColumn3.EditorControl = Me.chkOpravneni
        UltraListViewSubItemColumn3.Key = "R3"
        UltraListViewSubItemColumn3.Text = "Export"
        UltraListViewSubItemColumn3.Width = 40
        Me.lstGroups.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3})
        Me.lstGroups.TabIndex = 380
        Me.lstGroups.Text = "lstPrava"
        Me.lstGroups.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstGroups.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.ItalicAsString = "True"
        Me.lstGroups.ViewSettingsDetails.ColumnHeaderAppearance = Appearance2
        Me.lstGroups.ViewSettingsDetails.ColumnHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstGroups.ViewSettingsDetails.FullRowSelect = True
        '
        'txtNazev
        '
        Me.txtNazev.Location = New System.Drawing.Point(412, 81)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.ReadOnly = True
        Me.txtNazev.Size = New System.Drawing.Size(100, 21)
        Me.txtNazev.TabIndex = 381
        Me.txtNazev.Text = "UltraTextEditor1"
        '
        'frmAdvancedReport_Rights
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 500)
        Me.Controls.Add(Me.chkOpravneni)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.lstGroups)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmAdvancedReport_Rights"
        Me.Text = "frmAdvancedReport_Rights"
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents lstGroups As Ixleza.Controls.IListView
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents chkOpravneni As Ixleza.Controls.IStandardCheckBox
End Class
