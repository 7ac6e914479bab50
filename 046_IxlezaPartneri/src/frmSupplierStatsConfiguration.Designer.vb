<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupplierStatsConfiguration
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
        Dim ColumnHeaderAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Pocet")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSupplierStatsConfiguration))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chkActive = New Ixleza.Controls.IStandardCheckBox
        Me.lstFilterBrands = New Ixleza.Controls.IListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnStorno = New Ixleza.Controls.IFormButton
        Me.btnOK = New Ixleza.Controls.IFormButton
        Me.nmDuration = New Ixleza.Controls.INumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        CType(Me.chkActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nmDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkActive
        '
        Me.chkActive.AutoTranslate = True
        Me.chkActive.Location = New System.Drawing.Point(34, 20)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(356, 20)
        Me.chkActive.TabIndex = 1
        Me.chkActive.Text = "Sledovat změny v ceníku dodavatele"
        '
        'lstFilterBrands
        '
        ColumnHeaderAppearance1.BorderColor = System.Drawing.Color.Silver
        Me.lstFilterBrands.Appearance = ColumnHeaderAppearance1
        Me.lstFilterBrands.AutoTranslate = True
        Me.lstFilterBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstFilterBrands.Location = New System.Drawing.Point(34, 53)
        Me.lstFilterBrands.MainColumn.Text = "Výrobce/značka"
        Me.lstFilterBrands.Name = "lstFilterBrands"
        Me.lstFilterBrands.Size = New System.Drawing.Size(356, 294)
        UltraListViewSubItemColumn1.Key = "Pocet"
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance1
        UltraListViewSubItemColumn1.Text = "Položky"
        UltraListViewSubItemColumn1.Width = 50
        Me.lstFilterBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstFilterBrands.TabIndex = 431
        Me.lstFilterBrands.Text = "UltraListView1"
        Me.lstFilterBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstFilterBrands.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstFilterBrands.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnStorno)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 409)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 40)
        Me.Panel1.TabIndex = 432
        '
        'btnStorno
        '
        Me.btnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStorno.AutoTranslate = True
        Me.btnStorno.BackColor = System.Drawing.Color.Transparent
        Me.btnStorno.Image = Nothing
        Me.btnStorno.Location = New System.Drawing.Point(314, 6)
        Me.btnStorno.Name = "btnStorno"
        Me.btnStorno.Size = New System.Drawing.Size(90, 28)
        Me.btnStorno.TabIndex = 403
        Me.btnStorno.Text = "Storno"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(218, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 28)
        Me.btnOK.TabIndex = 402
        Me.btnOK.Text = "OK"
        '
        'nmDuration
        '
        Me.nmDuration.AcceptNegative = False
        Me.nmDuration.AutoRound = False
        Me.nmDuration.FormatString = "#0"
        Me.nmDuration.IsCurrencyEditor = False
        Me.nmDuration.Location = New System.Drawing.Point(314, 353)
        Me.nmDuration.MaskInput = "nnnn"
        Me.nmDuration.MaxValue = 999.0R
        Me.nmDuration.MinValue = 0.0R
        Me.nmDuration.Name = "nmDuration"
        Me.nmDuration.Size = New System.Drawing.Size(76, 21)
        Me.nmDuration.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmDuration.SpinIncrement = 10.0R
        Me.nmDuration.TabIndex = 433
        '
        'ILabel1
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(34, 353)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(274, 21)
        Me.ILabel1.TabIndex = 434
        Me.ILabel1.Text = "Počet dní pro udržování zálohy:"
        '
        'frmSupplierStatsConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(412, 449)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.nmDuration)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lstFilterBrands)
        Me.Controls.Add(Me.chkActive)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSupplierStatsConfiguration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení statistik dodavatele"
        CType(Me.chkActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstFilterBrands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkActive As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lstFilterBrands As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnStorno As Ixleza.Controls.IFormButton
    Friend WithEvents btnOK As Ixleza.Controls.IFormButton
    Friend WithEvents nmDuration As Ixleza.Controls.INumericEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
End Class
