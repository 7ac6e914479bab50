<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPevneKurzy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPevneKurzy))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PagingInfo1 As Global.Core.IxleZaGrid.PagingInfo = New Global.Core.IxleZaGrid.PagingInfo
        Me.nmKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grdMeny = New Core.IxleZaGrid
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grdMeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nmKurz
        '
        Me.nmKurz.FormatString = "#0.0000"
        Me.nmKurz.Location = New System.Drawing.Point(12, 14)
        Me.nmKurz.MaskInput = "nnn.nnnn"
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmKurz.Size = New System.Drawing.Size(100, 21)
        Me.nmKurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmKurz.TabIndex = 324
        Me.nmKurz.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.nmKurz)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 292)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(288, 44)
        Me.Panel6.TabIndex = 428
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(288, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.Location = New System.Drawing.Point(128, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Tag = "<LS:466#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(206, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 273
        Me.BtnStorno.Tag = "<LS:467#>"
        Me.BtnStorno.Text = "Storno"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grdMeny)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 292)
        Me.Panel1.TabIndex = 429
        '
        'grdMeny
        '
        Me.grdMeny.AddButtonText = "Nová položka"
        Me.grdMeny.ApprovingAutoCheck = False
        Me.grdMeny.ApprovingFieldDocument = ""
        Me.grdMeny.ApprovingFieldIndicator = ""
        Me.grdMeny.ApprovingVisibleFields = CType(resources.GetObject("grdMeny.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdMeny.CommandTimeout = 600000
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.grdMeny.DisplayLayout.Appearance = Appearance2
        Me.grdMeny.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.grdMeny.DisplayLayout.Override.CellPadding = 1
        Me.grdMeny.DisplayLayout.Override.CellSpacing = 0
        Me.grdMeny.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdMeny.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMeny.HoldSelection = True
        Me.grdMeny.iAdapter1 = Nothing
        Me.grdMeny.iAdapter2 = Nothing
        Me.grdMeny.iChildColumn = ""
        Me.grdMeny.iDataSet = Nothing
        Me.grdMeny.iParentColumn = ""
        Me.grdMeny.iQryLevel1 = ""
        Me.grdMeny.iQryLevel2 = ""
        Me.grdMeny.IsSuspended = False
        Me.grdMeny.Location = New System.Drawing.Point(0, 0)
        Me.grdMeny.Name = "grdMeny"
        Me.grdMeny.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.grdMeny.Pager = PagingInfo1
        Me.grdMeny.PagerEnabled = False
        Me.grdMeny.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Never
        Me.grdMeny.RowIndicatorCondition_Black = -1
        Me.grdMeny.RowIndicatorCondition_Blue = -1
        Me.grdMeny.RowIndicatorCondition_BlueDark = -1
        Me.grdMeny.RowIndicatorCondition_BlueLight = -1
        Me.grdMeny.RowIndicatorCondition_Gray = -1
        Me.grdMeny.RowIndicatorCondition_GrayDark = -1
        Me.grdMeny.RowIndicatorCondition_GrayLight = -1
        Me.grdMeny.RowIndicatorCondition_Green = -1
        Me.grdMeny.RowIndicatorCondition_GreenLight = -1
        Me.grdMeny.RowIndicatorCondition_Red = -1
        Me.grdMeny.RowIndicatorCondition_RedCrimson = -1
        Me.grdMeny.RowIndicatorCondition_RedDark = -1
        Me.grdMeny.RowIndicatorCondition_RedLight = -1
        Me.grdMeny.RowIndicatorCondition_White = -1
        Me.grdMeny.RowIndicatorCondition_Yelow = -1
        Me.grdMeny.RowIndicatorCondition_YelowDark = -1
        Me.grdMeny.RowIndicatorCondition_YelowLight = -1
        Me.grdMeny.RowIndicatorEnabled = False
        Me.grdMeny.RowIndicatorFieldData = ""
        Me.grdMeny.SetDataReadOnly = True
        Me.grdMeny.Size = New System.Drawing.Size(288, 292)
        Me.grdMeny.StyleSetName = "gridstyle1"
        Me.grdMeny.TabIndex = 321
        Me.grdMeny.Text = "Zaokrouhlení pro cizí měny"
        Me.grdMeny.ViewAddButton = False
        '
        'ctlPevneKurzy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(288, 336)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ctlPevneKurzy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení pevných kurzů"
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdMeny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdMeny As Core.IxleZaGrid
    Friend WithEvents nmKurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
