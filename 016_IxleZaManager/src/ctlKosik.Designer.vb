<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlKosik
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IcoStav")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IcoImage")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kod_Skupiny")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kod_Produktu")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nazev")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Znacka")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dodavatel")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Skladem")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Priplatky")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOC")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOCDPH")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sleva")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PC")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PCDPH")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mena")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Akce")
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Stav")
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cas")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Uzivatel")
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Stredisko")
        Me.IxleZaGrid1 = New Core.IxleZaGrid
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn133.Header.VisiblePosition = 0
        UltraGridColumn133.Hidden = True
        UltraGridColumn133.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn133.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn133.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn133.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn83.Header.VisiblePosition = 1
        UltraGridColumn83.LockedWidth = True
        UltraGridColumn83.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn83.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn83.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(28, 0)
        UltraGridColumn83.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn83.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn83.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn84.Header.VisiblePosition = 2
        UltraGridColumn84.LockedWidth = True
        UltraGridColumn84.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn84.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn84.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(28, 0)
        UltraGridColumn84.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn84.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn84.RowLayoutColumnInfo.SpanY = 1
        Appearance11.FontData.BoldAsString = "True"
        UltraGridColumn85.CellAppearance = Appearance11
        UltraGridColumn85.Header.VisiblePosition = 3
        UltraGridColumn85.RowLayoutColumnInfo.OriginX = 3
        UltraGridColumn85.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn85.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(94, 0)
        UltraGridColumn85.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn85.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn85.RowLayoutColumnInfo.SpanY = 1
        Appearance12.FontData.BoldAsString = "True"
        UltraGridColumn86.CellAppearance = Appearance12
        UltraGridColumn86.Header.VisiblePosition = 4
        UltraGridColumn86.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn86.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn86.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(87, 0)
        UltraGridColumn86.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn86.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn86.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn87.Header.VisiblePosition = 5
        UltraGridColumn87.RowLayoutColumnInfo.OriginX = 3
        UltraGridColumn87.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn87.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(300, 0)
        UltraGridColumn87.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn87.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn87.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn88.Header.VisiblePosition = 6
        UltraGridColumn88.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn88.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn88.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(72, 0)
        UltraGridColumn88.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn88.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn88.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn89.Header.VisiblePosition = 7
        UltraGridColumn89.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn89.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn89.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(47, 0)
        UltraGridColumn89.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn89.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn89.RowLayoutColumnInfo.SpanY = 1
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        UltraGridColumn90.CellAppearance = Appearance7
        UltraGridColumn90.Header.VisiblePosition = 8
        UltraGridColumn90.RowLayoutColumnInfo.OriginX = 7
        UltraGridColumn90.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn90.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(71, 0)
        UltraGridColumn90.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn90.RowLayoutColumnInfo.SpanY = 2
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        UltraGridColumn91.CellAppearance = Appearance8
        UltraGridColumn91.Header.VisiblePosition = 9
        UltraGridColumn91.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn91.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn91.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraGridColumn91.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 38)
        UltraGridColumn91.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn91.RowLayoutColumnInfo.SpanY = 2
        Appearance9.TextHAlignAsString = "Right"
        UltraGridColumn92.CellAppearance = Appearance9
        UltraGridColumn92.Header.VisiblePosition = 10
        UltraGridColumn92.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn92.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn92.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(84, 0)
        UltraGridColumn92.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn92.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn92.RowLayoutColumnInfo.SpanY = 1
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn93.CellAppearance = Appearance10
        UltraGridColumn93.Header.VisiblePosition = 11
        UltraGridColumn93.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn93.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn93.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(84, 0)
        UltraGridColumn93.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn93.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn93.RowLayoutColumnInfo.SpanY = 1
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        UltraGridColumn94.CellAppearance = Appearance15
        UltraGridColumn94.Header.VisiblePosition = 12
        UltraGridColumn94.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn94.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn94.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(58, 0)
        UltraGridColumn94.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 38)
        UltraGridColumn94.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn94.RowLayoutColumnInfo.SpanY = 2
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn95.CellAppearance = Appearance6
        UltraGridColumn95.Header.VisiblePosition = 13
        UltraGridColumn95.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn95.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn95.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(91, 0)
        UltraGridColumn95.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn95.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn95.RowLayoutColumnInfo.SpanY = 1
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn101.CellAppearance = Appearance16
        UltraGridColumn101.Header.VisiblePosition = 14
        UltraGridColumn101.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn101.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn101.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(91, 0)
        UltraGridColumn101.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn101.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn101.RowLayoutColumnInfo.SpanY = 1
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        UltraGridColumn102.CellAppearance = Appearance14
        UltraGridColumn102.Header.VisiblePosition = 15
        UltraGridColumn102.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn102.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn102.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(47, 0)
        UltraGridColumn102.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn102.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn96.Header.VisiblePosition = 16
        UltraGridColumn96.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn96.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn96.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(153, 0)
        UltraGridColumn96.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn96.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn96.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn97.Header.VisiblePosition = 17
        UltraGridColumn97.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn97.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn97.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(120, 0)
        UltraGridColumn97.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn97.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn97.RowLayoutColumnInfo.SpanY = 1
        Appearance13.ForeColor = System.Drawing.Color.Gray
        UltraGridColumn98.CellAppearance = Appearance13
        UltraGridColumn98.Header.VisiblePosition = 18
        UltraGridColumn98.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn98.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn98.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(45, 0)
        UltraGridColumn98.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn98.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn98.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn99.Header.VisiblePosition = 19
        UltraGridColumn99.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn99.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn99.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(108, 0)
        UltraGridColumn99.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn99.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn99.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn100.Header.VisiblePosition = 20
        UltraGridColumn100.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn100.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn100.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(120, 0)
        UltraGridColumn100.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 19)
        UltraGridColumn100.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn100.RowLayoutColumnInfo.SpanY = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn133, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95, UltraGridColumn101, UltraGridColumn102, UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100})
        UltraGridBand1.IndentationGroupByRow = 25
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.IxleZaGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.IxleZaGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.Size = New System.Drawing.Size(893, 328)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'ctlKosik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Name = "ctlKosik"
        Me.Size = New System.Drawing.Size(893, 328)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
End Class
