<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlFavoritesV9
    Inherits System.Windows.Forms.UserControl

    'UserControl esfrmuje vymazat poadovan, pou k vymazn seznamu komponent.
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

    'Nutn pro Designer okna komponent.
    Private components As System.ComponentModel.IContainer

    'Pozn.: Nsledujc procedura je nutn pro Designer okna komponent.
    'Lze ji upravovat pomoc Designeru okna komponent. 
    'Nejedn se s nupravovat pomoc editoru zdrojovho kdu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewItem8 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem("reklamace", Nothing, Nothing)
        Dim UltraListViewItem9 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem("vydané doklady", Nothing, Nothing)
        Dim UltraListViewItem10 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem11 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem12 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem13 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem14 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem15 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem4 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem5 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Dim UltraListViewItem6 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Nothing, Nothing, Nothing)
        Me.lstFavorites = New Ixleza.Controls.IListView
        Me.IFormButton1 = New Ixleza.Controls.IFormButton
        CType(Me.lstFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstFavorites
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.lstFavorites.Appearance = Appearance16
        Me.lstFavorites.AutoTranslate = True
        Me.lstFavorites.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstFavorites.Dock = System.Windows.Forms.DockStyle.Fill
        UltraListViewItem8.Key = "1"
        UltraListViewItem9.Key = "2"
        UltraListViewItem10.Key = "3"
        UltraListViewItem11.Key = "4"
        UltraListViewItem12.Key = "5"
        UltraListViewItem13.Key = "6"
        UltraListViewItem14.Key = "8"
        UltraListViewItem15.Key = "9"
        UltraListViewItem4.Key = "55"
        UltraListViewItem5.Key = "88"
        UltraListViewItem6.Key = "66"
        Me.lstFavorites.Items.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewItem() {UltraListViewItem8, UltraListViewItem9, UltraListViewItem10, UltraListViewItem11, UltraListViewItem12, UltraListViewItem13, UltraListViewItem14, UltraListViewItem15, UltraListViewItem4, UltraListViewItem5, UltraListViewItem6})
        Me.lstFavorites.ItemSettings.DefaultImage = Global.IxleZa._7.Client.My.Resources.Resources.top_right_expand
        Me.lstFavorites.Location = New System.Drawing.Point(2, 30)
        Me.lstFavorites.Name = "lstFavorites"
        Me.lstFavorites.Size = New System.Drawing.Size(366, 371)
        Me.lstFavorites.TabIndex = 2
        Me.lstFavorites.Text = "UltraListView1"
        Me.lstFavorites.ViewSettingsIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.lstFavorites.ViewSettingsIcons.ItemSize = New System.Drawing.Size(0, 65)
        Me.lstFavorites.ViewSettingsIcons.MaxLines = 2
        Me.lstFavorites.ViewSettingsIcons.Spacing = New System.Drawing.Size(2, 2)
        Me.lstFavorites.ViewSettingsIcons.TextAreaAlignment = Infragistics.Win.UltraWinListView.TextAreaAlignment.Below
        Me.lstFavorites.ViewSettingsList.ImageSize = New System.Drawing.Size(32, 32)
        '
        'IFormButton1
        '
        Me.IFormButton1.AutoTranslate = True
        Me.IFormButton1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007Blue
        Me.IFormButton1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormButton1.Image = Global.IxleZa._7.Client.My.Resources.Resources.config
        Me.IFormButton1.Location = New System.Drawing.Point(2, 2)
        Me.IFormButton1.Name = "IFormButton1"
        Me.IFormButton1.Size = New System.Drawing.Size(366, 28)
        Me.IFormButton1.TabIndex = 1
        Me.IFormButton1.Text = "Upravit"
        '
        'ctlFavoritesV9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.lstFavorites)
        Me.Controls.Add(Me.IFormButton1)
        Me.Name = "ctlFavoritesV9"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.Size = New System.Drawing.Size(370, 403)
        CType(Me.lstFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IFormButton1 As Ixleza.Controls.IFormButton
    Friend WithEvents lstFavorites As Ixleza.Controls.IListView

End Class
