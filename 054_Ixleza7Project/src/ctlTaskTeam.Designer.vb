<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTaskTeam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlTaskTeam))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.chkInTeam = New Ixleza.Controls.IStandardCheckBox()
        Me.nmHours = New Ixleza.Controls.INumericEditor()
        Me.txtDescription = New Ixleza.Controls.ITextEditor()
        Me.chkStarted = New Ixleza.Controls.IStandardCheckBox()
        Me.chkFinished = New Ixleza.Controls.IStandardCheckBox()
        Me.dtStarted = New Ixleza.Controls.IDateTimeEditor()
        Me.dtFinished = New Ixleza.Controls.IDateTimeEditor()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStarted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFinished, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStarted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinished, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.MarqueeProgressBar
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(536, 247)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'chkInTeam
        '
        Me.chkInTeam.AutoTranslate = False
        Me.chkInTeam.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkInTeam.Location = New System.Drawing.Point(283, 150)
        Me.chkInTeam.Name = "chkInTeam"
        Me.chkInTeam.Size = New System.Drawing.Size(31, 26)
        Me.chkInTeam.TabIndex = 1
        Me.chkInTeam.Visible = False
        '
        'nmHours
        '
        Me.nmHours.AcceptNegative = False
        Me.nmHours.AutoRound = False
        Me.nmHours.FormatString = "#0.00"
        Me.nmHours.IsCurrencyEditor = False
        Me.nmHours.Location = New System.Drawing.Point(288, 78)
        Me.nmHours.MaskInput = "nnnn.nn"
        Me.nmHours.Name = "nmHours"
        Me.nmHours.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmHours.Size = New System.Drawing.Size(64, 21)
        Me.nmHours.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmHours.TabIndex = 2
        Me.nmHours.Visible = False
        '
        'txtDescription
        '
        Me.txtDescription.AutoTranslate = True
        Me.txtDescription.Location = New System.Drawing.Point(121, 170)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(100, 21)
        Me.txtDescription.TabIndex = 3
        Me.txtDescription.Visible = False
        '
        'chkStarted
        '
        Me.chkStarted.AutoTranslate = False
        Me.chkStarted.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkStarted.Location = New System.Drawing.Point(320, 150)
        Me.chkStarted.Name = "chkStarted"
        Me.chkStarted.Size = New System.Drawing.Size(31, 26)
        Me.chkStarted.TabIndex = 4
        Me.chkStarted.Visible = False
        '
        'chkFinished
        '
        Me.chkFinished.AutoTranslate = False
        Me.chkFinished.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFinished.Location = New System.Drawing.Point(357, 150)
        Me.chkFinished.Name = "chkFinished"
        Me.chkFinished.Size = New System.Drawing.Size(31, 26)
        Me.chkFinished.TabIndex = 5
        Me.chkFinished.Visible = False
        '
        'dtStarted
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.dtStarted.Appearance = Appearance1
        Me.dtStarted.AutoTranslate = True
        Me.dtStarted.FormatString = "dd.MM.yyyy"
        Me.dtStarted.Location = New System.Drawing.Point(127, 54)
        Me.dtStarted.Name = "dtStarted"
        Me.dtStarted.NullText = "(není)"
        Me.dtStarted.Size = New System.Drawing.Size(94, 21)
        Me.dtStarted.TabIndex = 6
        Me.dtStarted.Visible = False
        '
        'dtFinished
        '
        Appearance2.TextHAlignAsString = "Center"
        Me.dtFinished.Appearance = Appearance2
        Me.dtFinished.AutoTranslate = True
        Me.dtFinished.FormatString = "dd.MM.yyyy"
        Me.dtFinished.Location = New System.Drawing.Point(227, 54)
        Me.dtFinished.Name = "dtFinished"
        Me.dtFinished.NullText = "(není)"
        Me.dtFinished.Size = New System.Drawing.Size(94, 21)
        Me.dtFinished.TabIndex = 7
        Me.dtFinished.Visible = False
        '
        'ctlAttachedUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.dtFinished)
        Me.Controls.Add(Me.dtStarted)
        Me.Controls.Add(Me.chkFinished)
        Me.Controls.Add(Me.chkStarted)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.nmHours)
        Me.Controls.Add(Me.chkInTeam)
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Name = "ctlAttachedUsers"
        Me.Size = New System.Drawing.Size(536, 247)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInTeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStarted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFinished, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStarted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinished, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents chkInTeam As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmHours As Ixleza.Controls.INumericEditor
    Friend WithEvents txtDescription As Ixleza.Controls.ITextEditor
    Friend WithEvents chkStarted As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFinished As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtStarted As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents dtFinished As Ixleza.Controls.IDateTimeEditor

End Class
