<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dpSystemInfo
    Inherits Ixleza.Controls.IMDIDockableControl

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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Value")
        Dim Appearance510 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Unit")
        Dim Appearance409 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lstProcesses = New Ixleza.Controls.IListView()
        CType(Me.lstProcesses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstProcesses
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.ForeColor = System.Drawing.Color.White
        Me.lstProcesses.Appearance = Appearance13
        Me.lstProcesses.AutoTranslate = True
        Me.lstProcesses.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lstProcesses.GroupAppearance = Appearance14
        Me.lstProcesses.Location = New System.Drawing.Point(0, 0)
        Me.lstProcesses.MainColumn.Text = "Vlastnost"
        Me.lstProcesses.Name = "lstProcesses"
        Me.lstProcesses.Size = New System.Drawing.Size(441, 371)
        UltraListViewSubItemColumn1.Key = "Value"
        Appearance510.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance510
        UltraListViewSubItemColumn1.Text = "Hodnota"
        UltraListViewSubItemColumn1.Width = 100
        UltraListViewSubItemColumn2.Key = "Unit"
        UltraListViewSubItemColumn2.Text = "Jednotka"
        UltraListViewSubItemColumn2.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn2.Width = 50
        Me.lstProcesses.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstProcesses.TabIndex = 20
        Me.lstProcesses.Text = "IListView1"
        Me.lstProcesses.UseAppStyling = False
        Me.lstProcesses.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstProcesses.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstProcesses.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Appearance409.BackColor = System.Drawing.Color.Transparent
        Appearance409.BackColor2 = System.Drawing.Color.LightGray
        Appearance409.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance409.BorderColor = System.Drawing.Color.Transparent
        Appearance409.ForeColor = System.Drawing.Color.Silver
        Me.lstProcesses.ViewSettingsDetails.ColumnHeaderAppearance = Appearance409
        Me.lstProcesses.ViewSettingsDetails.ColumnHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstProcesses.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstProcesses.ViewSettingsDetails.FullRowSelect = True
        '
        'dpSystemInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lstProcesses)
        Me.GroupName = "Management systému"
        Me.Name = "dpSystemInfo"
        Me.Size = New System.Drawing.Size(441, 371)
        Me.TextCaption = "Systémové informace"
        Me.TextDescription = "Systém"
        CType(Me.lstProcesses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstProcesses As Ixleza.Controls.IListView
End Class
