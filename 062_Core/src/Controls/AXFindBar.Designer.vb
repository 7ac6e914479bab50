<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AXFindBar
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelTools = New System.Windows.Forms.FlowLayoutPanel()
        Me.LblFind = New Ixleza.Controls.ILabel()
        Me.TxtFind = New Ixleza.Controls.ITextEditor()
        Me.CboFindColumn = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkDate = New Ixleza.Controls.IStandardCheckBox()
        Me.CboDateColumn = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.DteFrom = New Ixleza.Controls.IDateTimeEditor()
        Me.DteTo = New Ixleza.Controls.IDateTimeEditor()
        Me.BtnSwitchDate = New Ixleza.Controls.IStandardButton()
        Me.ChkValue = New Ixleza.Controls.IStandardCheckBox()
        Me.NumValueFrom = New System.Windows.Forms.NumericUpDown()
        Me.NumValueTo = New System.Windows.Forms.NumericUpDown()
        Me.ChkRok = New Ixleza.Controls.IStandardCheckBox()
        Me.NumRok = New System.Windows.Forms.NumericUpDown()
        Me.ChkCtvrtleti = New Ixleza.Controls.IStandardCheckBox()
        Me.NumCtvrtleti = New System.Windows.Forms.NumericUpDown()
        Me.ChkMesic = New Ixleza.Controls.IStandardCheckBox()
        Me.NumMesic = New System.Windows.Forms.NumericUpDown()
        Me.DteUctDatum = New Ixleza.Controls.IDateTimeEditor()
        Me.CboTop = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnFind = New Ixleza.Controls.IStandardButton()
        Me.CtlGridLayout = New Core.ctlVzhled()
        Me.PanelTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTools
        '
        Me.PanelTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblFind, Me.TxtFind, Me.CboFindColumn, Me.ChkDate, Me.CboDateColumn, Me.DteFrom, Me.DteTo, Me.BtnSwitchDate, Me.ChkValue, Me.NumValueFrom, Me.NumValueTo, Me.ChkRok, Me.NumRok, Me.ChkCtvrtleti, Me.NumCtvrtleti, Me.ChkMesic, Me.NumMesic, Me.DteUctDatum, Me.CboTop, Me.BtnFind, Me.CtlGridLayout})
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTools.WrapContents = False
        Me.PanelTools.Name = "PanelTools"
        '
        'LblFind
        '
        Me.LblFind.Name = "LblFind"
        Me.LblFind.Size = New System.Drawing.Size(45, 21)
        Me.LblFind.Text = "Hledat:"
        '
        'TxtFind
        '
        Me.TxtFind.Name = "TxtFind"
        Me.TxtFind.Size = New System.Drawing.Size(150, 21)
        '
        'CboFindColumn
        '
        Me.CboFindColumn.Name = "CboFindColumn"
        Me.CboFindColumn.Size = New System.Drawing.Size(120, 21)
        '
        'ChkDate
        '
        Me.ChkDate.Name = "ChkDate"
        Me.ChkDate.Size = New System.Drawing.Size(60, 21)
        Me.ChkDate.Text = "Datum"
        '
        'CboDateColumn
        '
        Me.CboDateColumn.Name = "CboDateColumn"
        Me.CboDateColumn.Size = New System.Drawing.Size(110, 21)
        '
        'DteFrom
        '
        Me.DteFrom.Name = "DteFrom"
        Me.DteFrom.Size = New System.Drawing.Size(90, 21)
        '
        'DteTo
        '
        Me.DteTo.Name = "DteTo"
        Me.DteTo.Size = New System.Drawing.Size(90, 21)
        '
        'BtnSwitchDate
        '
        Me.BtnSwitchDate.Name = "BtnSwitchDate"
        Me.BtnSwitchDate.Size = New System.Drawing.Size(60, 21)
        Me.BtnSwitchDate.Text = "Měsíc"
        '
        'ChkValue
        '
        Me.ChkValue.Name = "ChkValue"
        Me.ChkValue.Size = New System.Drawing.Size(60, 21)
        Me.ChkValue.Text = "Částka"
        '
        'NumValueFrom
        '
        Me.NumValueFrom.DecimalPlaces = 2
        Me.NumValueFrom.Maximum = New Decimal(999999999)
        Me.NumValueFrom.Minimum = New Decimal(-999999999)
        Me.NumValueFrom.Name = "NumValueFrom"
        Me.NumValueFrom.Size = New System.Drawing.Size(80, 21)
        '
        'NumValueTo
        '
        Me.NumValueTo.DecimalPlaces = 2
        Me.NumValueTo.Maximum = New Decimal(999999999)
        Me.NumValueTo.Minimum = New Decimal(-999999999)
        Me.NumValueTo.Name = "NumValueTo"
        Me.NumValueTo.Size = New System.Drawing.Size(80, 21)
        '
        'ChkRok
        '
        Me.ChkRok.Name = "ChkRok"
        Me.ChkRok.Size = New System.Drawing.Size(45, 21)
        Me.ChkRok.Text = "Rok"
        '
        'NumRok
        '
        Me.NumRok.Maximum = New Decimal(9999)
        Me.NumRok.Minimum = New Decimal(1900)
        Me.NumRok.Name = "NumRok"
        Me.NumRok.Size = New System.Drawing.Size(55, 21)
        Me.NumRok.Value = New Decimal(2000)
        '
        'ChkCtvrtleti
        '
        Me.ChkCtvrtleti.Name = "ChkCtvrtleti"
        Me.ChkCtvrtleti.Size = New System.Drawing.Size(65, 21)
        Me.ChkCtvrtleti.Text = "Čtvrtletí"
        '
        'NumCtvrtleti
        '
        Me.NumCtvrtleti.Maximum = New Decimal(4)
        Me.NumCtvrtleti.Minimum = New Decimal(1)
        Me.NumCtvrtleti.Name = "NumCtvrtleti"
        Me.NumCtvrtleti.Size = New System.Drawing.Size(40, 21)
        '
        'ChkMesic
        '
        Me.ChkMesic.Name = "ChkMesic"
        Me.ChkMesic.Size = New System.Drawing.Size(55, 21)
        Me.ChkMesic.Text = "Měsíc"
        '
        'NumMesic
        '
        Me.NumMesic.Maximum = New Decimal(12)
        Me.NumMesic.Minimum = New Decimal(1)
        Me.NumMesic.Name = "NumMesic"
        Me.NumMesic.Size = New System.Drawing.Size(40, 21)
        '
        'DteUctDatum
        '
        Me.DteUctDatum.Name = "DteUctDatum"
        Me.DteUctDatum.Size = New System.Drawing.Size(90, 21)
        '
        'CboTop
        '
        Me.CboTop.Name = "CboTop"
        Me.CboTop.Size = New System.Drawing.Size(80, 21)
        '
        'BtnFind
        '
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.Size = New System.Drawing.Size(75, 21)
        Me.BtnFind.Text = "Hledat"
        '
        'CtlGridLayout
        '
        Me.CtlGridLayout.Name = "CtlGridLayout"
        Me.CtlGridLayout.Size = New System.Drawing.Size(75, 21)
        '
        'AXFindBar
        '
        Me.Controls.Add(Me.PanelTools)
        Me.Name = "AXFindBar"
        Me.Size = New System.Drawing.Size(700, 26)
        Me.PanelTools.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTools As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LblFind As Ixleza.Controls.ILabel
    Friend WithEvents TxtFind As Ixleza.Controls.ITextEditor
    Friend WithEvents CboFindColumn As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkDate As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboDateColumn As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DteFrom As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents DteTo As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents BtnSwitchDate As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkValue As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents NumValueFrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumValueTo As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkRok As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents NumRok As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkCtvrtleti As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents NumCtvrtleti As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkMesic As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents NumMesic As System.Windows.Forms.NumericUpDown
    Friend WithEvents DteUctDatum As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents CboTop As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnFind As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlGridLayout As Core.ctlVzhled

End Class
