<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValidacePolozek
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Mnozstvi")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("NC")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn14 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("MOC")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn17 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Marze")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn22 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Informace")
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Skupina")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Podskupina")
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pg1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lstValidace = New Ixleza.Controls.IListView
        Me.Panel3.SuspendLayout()
        CType(Me.lstValidace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.pg1)
        Me.Panel3.Controls.Add(Me.BtnCancel)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 431)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1032, 44)
        Me.Panel3.TabIndex = 429
        '
        'pg1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Gray
        Me.pg1.Appearance = Appearance6
        Me.pg1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance7.BackColor = System.Drawing.Color.MidnightBlue
        Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.pg1.FillAppearance = Appearance7
        Me.pg1.Location = New System.Drawing.Point(12, 10)
        Me.pg1.Name = "pg1"
        Me.pg1.Size = New System.Drawing.Size(198, 23)
        Me.pg1.TabIndex = 430
        Me.pg1.Text = "[Formatted]"
        Me.pg1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg1.Value = 70
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(949, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 429
        Me.BtnCancel.Tag = "<LS:553#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'UltraLabel2
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(1032, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lstValidace
        '
        Me.lstValidace.AutoTranslate = True
        Me.lstValidace.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstValidace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstValidace.Location = New System.Drawing.Point(0, 0)
        Me.lstValidace.MainColumn.Text = "Položka"
        Me.lstValidace.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstValidace.MainColumn.Width = 240
        Me.lstValidace.Name = "lstValidace"
        Me.lstValidace.Size = New System.Drawing.Size(1032, 431)
        UltraListViewSubItemColumn6.Key = "Mnozstvi"
        Appearance4.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance4
        UltraListViewSubItemColumn6.Text = "Množství"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn6.Width = 75
        UltraListViewSubItemColumn7.Key = "NC"
        Appearance5.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn7.SubItemAppearance = Appearance5
        UltraListViewSubItemColumn7.Text = "NC"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn7.Width = 75
        UltraListViewSubItemColumn14.Key = "MOC"
        Appearance1.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn14.SubItemAppearance = Appearance1
        UltraListViewSubItemColumn14.Text = "MOC"
        UltraListViewSubItemColumn14.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn14.Width = 75
        UltraListViewSubItemColumn17.Key = "Marze"
        Appearance3.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn17.SubItemAppearance = Appearance3
        UltraListViewSubItemColumn17.Text = "Marže (%)"
        UltraListViewSubItemColumn17.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn17.Width = 75
        UltraListViewSubItemColumn22.Key = "Informace"
        UltraListViewSubItemColumn22.Text = "Informace"
        UltraListViewSubItemColumn22.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn22.Width = 300
        UltraListViewSubItemColumn1.Key = "Skupina"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn1.Width = 80
        UltraListViewSubItemColumn2.Key = "Podskupina"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn2.Width = 80
        Me.lstValidace.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn14, UltraListViewSubItemColumn17, UltraListViewSubItemColumn22, UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstValidace.TabIndex = 430
        Me.lstValidace.Text = "lstValidace"
        Me.lstValidace.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstValidace.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.HeaderOnly
        Me.lstValidace.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        '
        'frmValidacePolozek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1032, 475)
        Me.Controls.Add(Me.lstValidace)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmValidacePolozek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Validace položek přijatého dokladu"
        Me.Panel3.ResumeLayout(False)
        CType(Me.lstValidace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lstValidace As Ixleza.Controls.IListView
    Friend WithEvents pg1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
