<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlReplacing
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlReplacing))
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Core.IxleZaGrid()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pnProgress = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnProgress.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.DisplayLayout.Override.CellPadding = 1
        Me.Grd.DisplayLayout.Override.CellSpacing = CType(0, Short)
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = False
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.Grd.Pager = PagingInfo2
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.[New]
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(553, 260)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 0
        Me.Grd.Text = "IxleZaGrid1"
        Me.Grd.ViewAddButton = False
        '
        'PG1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.DodgerBlue
        Me.PG1.Appearance = Appearance1
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance2
        Me.PG1.Location = New System.Drawing.Point(5, 28)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(431, 6)
        Me.PG1.TabIndex = 2
        Me.PG1.Text = " "
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 70
        '
        'pnProgress
        '
        Me.pnProgress.BackColor = System.Drawing.Color.White
        Me.pnProgress.Controls.Add(Me.PG1)
        Me.pnProgress.Controls.Add(Me.Panel1)
        Me.pnProgress.Location = New System.Drawing.Point(28, 37)
        Me.pnProgress.Name = "pnProgress"
        Me.pnProgress.Padding = New System.Windows.Forms.Padding(5)
        Me.pnProgress.Size = New System.Drawing.Size(441, 150)
        Me.pnProgress.TabIndex = 2
        Me.pnProgress.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(431, 23)
        Me.Panel1.TabIndex = 4
        '
        'ILabel1
        '
        Appearance3.ForeColor = System.Drawing.Color.DodgerBlue
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(431, 23)
        Me.ILabel1.TabIndex = 4
        Me.ILabel1.Text = "Hledání náhrad..."
        '
        'ctlReplacing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnProgress)
        Me.Controls.Add(Me.Grd)
        Me.Name = "ctlReplacing"
        Me.Size = New System.Drawing.Size(553, 260)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnProgress.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pnProgress As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel

End Class
