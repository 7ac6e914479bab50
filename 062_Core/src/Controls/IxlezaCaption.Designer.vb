<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IxlezaCaption
    Inherits IxlezaCaptionBase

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
        Me.components = New System.ComponentModel.Container()
        Me.ImgCaption = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.PanelTexts = New System.Windows.Forms.Panel()
        Me.LblCaption = New Ixleza.Controls.ILabel()
        Me.LblDescription = New Ixleza.Controls.ILabel()
        Me.PanelTools = New System.Windows.Forms.FlowLayoutPanel()
        Me.TxtSearch = New Ixleza.Controls.ITextEditor()
        Me.CboSearchMode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDateColumn = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkDateFrom = New Ixleza.Controls.IStandardCheckBox()
        Me.DteFrom = New Ixleza.Controls.IDateTimeEditor()
        Me.ChkDateTo = New Ixleza.Controls.IStandardCheckBox()
        Me.DteTo = New Ixleza.Controls.IDateTimeEditor()
        Me.CboTop = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnSearch = New Ixleza.Controls.IStandardButton()
        Me.BtnRefresh = New Ixleza.Controls.IStandardButton()
        Me.CtlGridLayout = New Core.ctlVzhled()
        Me.BtnBack = New Ixleza.Controls.IStandardButton()
        Me.BtnClose = New Ixleza.Controls.IStandardButton()
        Me.SearchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PanelTexts.SuspendLayout()
        Me.PanelTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImgCaption
        '
        Me.ImgCaption.Dock = System.Windows.Forms.DockStyle.Left
        Me.ImgCaption.Name = "ImgCaption"
        Me.ImgCaption.Size = New System.Drawing.Size(48, 48)
        '
        'PanelTexts
        '
        Me.PanelTexts.Controls.Add(Me.LblDescription)
        Me.PanelTexts.Controls.Add(Me.LblCaption)
        Me.PanelTexts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTexts.Name = "PanelTexts"
        '
        'LblCaption
        '
        Me.LblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(300, 24)
        '
        'LblDescription
        '
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescription.Name = "LblDescription"
        '
        'PanelTools
        '
        Me.PanelTools.Controls.Add(Me.TxtSearch)
        Me.PanelTools.Controls.Add(Me.CboSearchMode)
        Me.PanelTools.Controls.Add(Me.CboDateColumn)
        Me.PanelTools.Controls.Add(Me.ChkDateFrom)
        Me.PanelTools.Controls.Add(Me.DteFrom)
        Me.PanelTools.Controls.Add(Me.ChkDateTo)
        Me.PanelTools.Controls.Add(Me.DteTo)
        Me.PanelTools.Controls.Add(Me.CboTop)
        Me.PanelTools.Controls.Add(Me.BtnSearch)
        Me.PanelTools.Controls.Add(Me.BtnRefresh)
        Me.PanelTools.Controls.Add(Me.CtlGridLayout)
        Me.PanelTools.Controls.Add(Me.BtnBack)
        Me.PanelTools.Controls.Add(Me.BtnClose)
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelTools.AutoSize = True
        Me.PanelTools.WrapContents = False
        Me.PanelTools.Name = "PanelTools"
        '
        'TxtSearch
        '
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(160, 21)
        '
        'CboSearchMode
        '
        Me.CboSearchMode.Name = "CboSearchMode"
        Me.CboSearchMode.Size = New System.Drawing.Size(90, 21)
        '
        'CboDateColumn
        '
        Me.CboDateColumn.Name = "CboDateColumn"
        Me.CboDateColumn.Size = New System.Drawing.Size(110, 21)
        '
        'ChkDateFrom
        '
        Me.ChkDateFrom.Name = "ChkDateFrom"
        Me.ChkDateFrom.Size = New System.Drawing.Size(38, 21)
        Me.ChkDateFrom.Text = "Od"
        '
        'DteFrom
        '
        Me.DteFrom.Name = "DteFrom"
        Me.DteFrom.Size = New System.Drawing.Size(90, 21)
        '
        'ChkDateTo
        '
        Me.ChkDateTo.Name = "ChkDateTo"
        Me.ChkDateTo.Size = New System.Drawing.Size(38, 21)
        Me.ChkDateTo.Text = "Do"
        '
        'DteTo
        '
        Me.DteTo.Name = "DteTo"
        Me.DteTo.Size = New System.Drawing.Size(90, 21)
        '
        'CboTop
        '
        Me.CboTop.Name = "CboTop"
        Me.CboTop.Size = New System.Drawing.Size(80, 21)
        '
        'BtnSearch
        '
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(60, 23)
        Me.BtnSearch.Text = "Hledat"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(70, 23)
        Me.BtnRefresh.Text = "Obnovit"
        '
        'CtlGridLayout
        '
        Me.CtlGridLayout.Name = "CtlGridLayout"
        Me.CtlGridLayout.Size = New System.Drawing.Size(75, 23)
        '
        'BtnBack
        '
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(30, 23)
        Me.BtnBack.Text = "<"
        '
        'BtnClose
        '
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(30, 23)
        Me.BtnClose.Text = "X"
        '
        'SearchTimer
        '
        Me.SearchTimer.Interval = 600
        '
        'IxlezaCaption
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PanelTexts)
        Me.Controls.Add(Me.PanelTools)
        Me.Controls.Add(Me.ImgCaption)
        Me.Name = "IxlezaCaption"
        Me.Size = New System.Drawing.Size(700, 48)
        Me.PanelTexts.ResumeLayout(False)
        Me.PanelTools.ResumeLayout(False)
        Me.PanelTools.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTexts As System.Windows.Forms.Panel
    Friend WithEvents PanelTools As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TxtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents CboSearchMode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDateColumn As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkDateFrom As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents DteFrom As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents ChkDateTo As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents DteTo As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents CboTop As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnSearch As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRefresh As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlGridLayout As Core.ctlVzhled
    Friend WithEvents BtnBack As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents SearchTimer As System.Windows.Forms.Timer

End Class
