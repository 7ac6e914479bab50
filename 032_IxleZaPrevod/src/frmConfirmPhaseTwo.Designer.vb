<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfirmPhaseTwo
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1_SubItemAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Skupina")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Znacka")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vydej")
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("MJ")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Prijem")
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Rozdil")
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Dodavatel")
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.lstCarModels = New Ixleza.Controls.IListView
        Me.Panel3.SuspendLayout()
        CType(Me.lstCarModels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.BtnStorno)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 426)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(920, 44)
        Me.Panel3.TabIndex = 427
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(920, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(836, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = My.Resources.Resources.Save
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(758, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 276
        Me.BtnOK.Text = "Potvrdit"
        '
        'lstCarModels
        '
        Me.lstCarModels.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstCarModels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCarModels.Location = New System.Drawing.Point(0, 0)
        Me.lstCarModels.MainColumn.Key = "Produkt"
        Me.lstCarModels.MainColumn.Text = "Číslo produktu"
        Me.lstCarModels.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstCarModels.MainColumn.Width = 100
        Me.lstCarModels.Name = "lstCarModels"
        Me.lstCarModels.Size = New System.Drawing.Size(920, 426)
        UltraListViewSubItemColumn1.Key = "Skupina"
        UltraListViewSubItemColumn1_SubItemAppearance.FontData.BoldAsString = "True"
        UltraListViewSubItemColumn1.SubItemAppearance = UltraListViewSubItemColumn1_SubItemAppearance
        UltraListViewSubItemColumn1.Text = "Číslo skupiny"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn1.Width = 100
        UltraListViewSubItemColumn2.Key = "Znacka"
        UltraListViewSubItemColumn2.Text = "Značka"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn2.Width = 110
        UltraListViewSubItemColumn3.Key = "Nazev"
        UltraListViewSubItemColumn3.Text = "Název"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn3.Width = 250
        UltraListViewSubItemColumn4.Key = "Vydej"
        UltraListViewSubItemColumn4.Text = "Výdej"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn4.Width = 60
        UltraListViewSubItemColumn5.Key = "MJ"
        UltraListViewSubItemColumn5.Text = "MJ"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 8
        UltraListViewSubItemColumn5.Width = 30
        UltraListViewSubItemColumn6.Key = "Prijem"
        UltraListViewSubItemColumn6.Text = "Příjem"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn6.Width = 60
        UltraListViewSubItemColumn7.Key = "Rozdil"
        UltraListViewSubItemColumn7.Text = "Rozdíl"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn7.Width = 60
        UltraListViewSubItemColumn8.Key = "Dodavatel"
        UltraListViewSubItemColumn8.Text = "Dodavatel"
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn8.Width = 80
        Me.lstCarModels.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn8})
        Me.lstCarModels.TabIndex = 0
        Me.lstCarModels.Text = "UltraListView1"
        Me.lstCarModels.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstCarModels.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstCarModels.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstCarModels.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstCarModels.ViewSettingsDetails.FullRowSelect = True
        '
        'frmConfirmPhaseTwo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(920, 470)
        Me.Controls.Add(Me.lstCarModels)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmConfirmPhaseTwo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Potvrezní převodu mezi sklady"
        Me.Panel3.ResumeLayout(False)
        CType(Me.lstCarModels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents lstCarModels As Ixleza.Controls.IListView
End Class
