<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlOrderManagerCustomers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlOrderManagerCustomers))
        Dim PagingInfo1 As Global.Core.IxleZaGrid.PagingInfo = New Global.Core.IxleZaGrid.PagingInfo
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Go")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Pause")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Global.Core.IxleZaGrid
        Me.nmObjednat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cboStavZpracovani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmObjednat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStavZpracovani, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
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
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Global.Core.IxleZaGrid.ProgressIndicatorType.Fast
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
        Me.Grd.Size = New System.Drawing.Size(840, 531)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 2
        Me.Grd.Text = "IxleZaGrid1"
        Me.Grd.ViewAddButton = False
        '
        'nmObjednat
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.nmObjednat.Appearance = Appearance4
        Me.nmObjednat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.System
        Me.nmObjednat.FormatString = "#0.00"
        Me.nmObjednat.Location = New System.Drawing.Point(313, 303)
        Me.nmObjednat.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmObjednat.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmObjednat.MaskInput = "nnnnn.nn"
        Me.nmObjednat.MaxValue = 999999.0R
        Me.nmObjednat.MinValue = 0.0R
        Me.nmObjednat.Name = "nmObjednat"
        Me.nmObjednat.Nullable = True
        Me.nmObjednat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmObjednat.Size = New System.Drawing.Size(100, 21)
        Me.nmObjednat.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmObjednat.SpinIncrement = 1.0R
        Me.nmObjednat.TabIndex = 5
        Me.nmObjednat.Visible = False
        '
        'cboStavZpracovani
        '
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Me.cboStavZpracovani.Appearance = Appearance5
        Me.cboStavZpracovani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.Image = Global.IxleZa.Objednavky.My.Resources.Resources.view_list_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance2
        EditorButton3.Key = "Edit"
        EditorButton3.Text = ""
        EditorButton3.Width = 22
        Appearance3.Image = Global.IxleZa.Objednavky.My.Resources.Resources.media_playback_start
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance3
        EditorButton1.Key = "Go"
        EditorButton1.Width = 22
        Appearance1.Image = Global.IxleZa.Objednavky.My.Resources.Resources.media_playback_pause
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance1
        EditorButton2.Key = "Pause"
        EditorButton2.Width = 22
        Me.cboStavZpracovani.ButtonsRight.Add(EditorButton3)
        Me.cboStavZpracovani.ButtonsRight.Add(EditorButton1)
        Me.cboStavZpracovani.ButtonsRight.Add(EditorButton2)
        Me.cboStavZpracovani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboStavZpracovani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStavZpracovani.Location = New System.Drawing.Point(313, 330)
        Me.cboStavZpracovani.MaxDropDownItems = 20
        Me.cboStavZpracovani.Name = "cboStavZpracovani"
        Me.cboStavZpracovani.Size = New System.Drawing.Size(202, 19)
        Me.cboStavZpracovani.TabIndex = 7
        Me.cboStavZpracovani.Visible = False
        '
        'ctlOrderManagerCustomers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboStavZpracovani)
        Me.Controls.Add(Me.nmObjednat)
        Me.Controls.Add(Me.Grd)
        Me.Name = "ctlOrderManagerCustomers"
        Me.Size = New System.Drawing.Size(840, 531)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmObjednat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStavZpracovani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grd As Global.Core.IxleZaGrid
    Friend WithEvents nmObjednat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cboStavZpracovani As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
