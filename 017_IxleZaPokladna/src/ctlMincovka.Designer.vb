<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlMincovka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlMincovka))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.grd = New Core.IxleZaGrid()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnClear = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.lblRozdil = New Ixleza.Controls.ILabel()
        Me.lblMena3 = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblPokladna = New Ixleza.Controls.ILabel()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblMincovka = New Ixleza.Controls.ILabel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.grd.DefaultPageSize = 10000
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.iParentColumn = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(1, 0)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.MarqueProgressBar
        Me.grd.RowIndicatorCondition_Black = -1
        Me.grd.RowIndicatorCondition_Blue = -1
        Me.grd.RowIndicatorCondition_BlueDark = -1
        Me.grd.RowIndicatorCondition_BlueLight = -1
        Me.grd.RowIndicatorCondition_Gray = -1
        Me.grd.RowIndicatorCondition_GrayDark = -1
        Me.grd.RowIndicatorCondition_GrayLight = -1
        Me.grd.RowIndicatorCondition_Green = -1
        Me.grd.RowIndicatorCondition_GreenLight = -1
        Me.grd.RowIndicatorCondition_Red = -1
        Me.grd.RowIndicatorCondition_RedCrimson = -1
        Me.grd.RowIndicatorCondition_RedDark = -1
        Me.grd.RowIndicatorCondition_RedLight = -1
        Me.grd.RowIndicatorCondition_White = -1
        Me.grd.RowIndicatorCondition_Yelow = -1
        Me.grd.RowIndicatorCondition_YelowDark = -1
        Me.grd.RowIndicatorCondition_YelowLight = -1
        Me.grd.RowIndicatorEnabled = False
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = True
        Me.grd.Size = New System.Drawing.Size(440, 341)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 0
        Me.grd.Text = "UltraGrid1"
        Me.grd.ViewAddButton = False
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraNumericEditor1.FormatString = "#0"
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(195, 261)
        Me.UltraNumericEditor1.MaskInput = "nnnnn"
        Me.UltraNumericEditor1.MinValue = 0
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(100, 19)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.UltraNumericEditor1.SpinIncrement = 1
        Me.UltraNumericEditor1.TabIndex = 1
        Me.UltraNumericEditor1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(1, 342)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 114)
        Me.Panel1.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnClear)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 72)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel7.Size = New System.Drawing.Size(440, 42)
        Me.Panel7.TabIndex = 6
        '
        'btnClear
        '
        Me.btnClear.AutoTranslate = True
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Location = New System.Drawing.Point(266, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(170, 34)
        Me.btnClear.TabIndex = 0
        Me.btnClear.Text = "Vymazat mincovku"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.UltraLabel6)
        Me.Panel6.Controls.Add(Me.lblRozdil)
        Me.Panel6.Controls.Add(Me.lblMena3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 48)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(440, 24)
        Me.Panel6.TabIndex = 5
        '
        'UltraLabel6
        '
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.Name = "Calibri"
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance1
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(274, 24)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Rozdíl:"
        '
        'lblRozdil
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Calibri"
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblRozdil.Appearance = Appearance2
        Me.lblRozdil.AutoTranslate = False
        Me.lblRozdil.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRozdil.Location = New System.Drawing.Point(274, 0)
        Me.lblRozdil.Name = "lblRozdil"
        Me.lblRozdil.Size = New System.Drawing.Size(126, 24)
        Me.lblRozdil.TabIndex = 0
        Me.lblRozdil.Text = "0 000 000.00"
        '
        'lblMena3
        '
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.Name = "Calibri"
        Appearance3.FontData.SizeInPoints = 12.0!
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance3
        Me.lblMena3.AutoSize = True
        Me.lblMena3.AutoTranslate = False
        Me.lblMena3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena3.Location = New System.Drawing.Point(400, 0)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena3.Size = New System.Drawing.Size(40, 24)
        Me.lblMena3.TabIndex = 1
        Me.lblMena3.Text = "CZZ"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraLabel3)
        Me.Panel5.Controls.Add(Me.lblPokladna)
        Me.Panel5.Controls.Add(Me.lblMena2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(440, 24)
        Me.Panel5.TabIndex = 4
        '
        'UltraLabel3
        '
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.Name = "Calibri"
        Appearance4.FontData.SizeInPoints = 12.0!
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(274, 24)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Pokladna:"
        '
        'lblPokladna
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Calibri"
        Appearance5.FontData.SizeInPoints = 12.0!
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblPokladna.Appearance = Appearance5
        Me.lblPokladna.AutoTranslate = False
        Me.lblPokladna.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPokladna.Location = New System.Drawing.Point(274, 0)
        Me.lblPokladna.Name = "lblPokladna"
        Me.lblPokladna.Size = New System.Drawing.Size(126, 24)
        Me.lblPokladna.TabIndex = 0
        Me.lblPokladna.Text = "0 000 000.00"
        '
        'lblMena2
        '
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.FontData.Name = "Calibri"
        Appearance6.FontData.SizeInPoints = 12.0!
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance6
        Me.lblMena2.AutoSize = True
        Me.lblMena2.AutoTranslate = False
        Me.lblMena2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena2.Location = New System.Drawing.Point(400, 0)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena2.Size = New System.Drawing.Size(40, 24)
        Me.lblMena2.TabIndex = 1
        Me.lblMena2.Text = "CZZ"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UltraLabel2)
        Me.Panel4.Controls.Add(Me.lblMincovka)
        Me.Panel4.Controls.Add(Me.lblMena1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(440, 24)
        Me.Panel4.TabIndex = 3
        '
        'UltraLabel2
        '
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.FontData.Name = "Calibri"
        Appearance7.FontData.SizeInPoints = 12.0!
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(274, 24)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Mincovka:"
        '
        'lblMincovka
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Calibri"
        Appearance8.FontData.SizeInPoints = 12.0!
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMincovka.Appearance = Appearance8
        Me.lblMincovka.AutoTranslate = False
        Me.lblMincovka.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMincovka.Location = New System.Drawing.Point(274, 0)
        Me.lblMincovka.Name = "lblMincovka"
        Me.lblMincovka.Size = New System.Drawing.Size(126, 24)
        Me.lblMincovka.TabIndex = 0
        Me.lblMincovka.Text = "0 000 000.00"
        '
        'lblMena1
        '
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.Name = "Calibri"
        Appearance9.FontData.SizeInPoints = 12.0!
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance9
        Me.lblMena1.AutoSize = True
        Me.lblMena1.AutoTranslate = False
        Me.lblMena1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena1.Location = New System.Drawing.Point(400, 0)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena1.Size = New System.Drawing.Size(40, 24)
        Me.lblMena1.TabIndex = 1
        Me.lblMena1.Text = "CZZ"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 456)
        Me.Panel2.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(1, 341)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(440, 1)
        Me.Panel3.TabIndex = 4
        '
        'ctlMincovka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraNumericEditor1)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "ctlMincovka"
        Me.Size = New System.Drawing.Size(441, 456)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblMincovka As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblRozdil As Ixleza.Controls.ILabel
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblPokladna As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnClear As Ixleza.Controls.IStandardButton

End Class
