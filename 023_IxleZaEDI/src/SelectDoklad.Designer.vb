<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectDoklad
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lv_Faktury = New Ixleza.Controls.IListView
        Me.btnImport = New Ixleza.Controls.IStandardButton
        Me.btnStorno = New Ixleza.Controls.IStandardButton
        CType(Me.lv_Faktury, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lv_Faktury
        '
        Appearance13.Image = Global.IxleZa.EDI.My.Resources.Resources.Sklad_Plus_16A
        Me.lv_Faktury.Appearance = Appearance13
        Appearance14.Image = Global.IxleZa.EDI.My.Resources.Resources.Sklad_Plus_16A
        Me.lv_Faktury.GroupAppearance = Appearance14
        Appearance15.Image = Global.IxleZa.EDI.My.Resources.Resources.Sklad_Plus_16A
        Me.lv_Faktury.ItemSettings.Appearance = Appearance15
        Me.lv_Faktury.Location = New System.Drawing.Point(12, 12)
        Me.lv_Faktury.Name = "lv_Faktury"
        Me.lv_Faktury.Size = New System.Drawing.Size(622, 289)
        Me.lv_Faktury.TabIndex = 0
        Me.lv_Faktury.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        '
        'btnImport
        '
        Me.btnImport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.btnImport.Location = New System.Drawing.Point(481, 356)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(72, 25)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Tag = "<LS:2#>"
        Me.btnImport.Text = "Import"
        '
        'btnStorno
        '
        Me.btnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.btnStorno.Location = New System.Drawing.Point(559, 356)
        Me.btnStorno.Name = "btnStorno"
        Me.btnStorno.Size = New System.Drawing.Size(72, 25)
        Me.btnStorno.TabIndex = 2
        Me.btnStorno.Tag = "<LS:3#>"
        Me.btnStorno.Text = "Storno"
        '
        'SelectDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(646, 391)
        Me.Controls.Add(Me.btnStorno)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.lv_Faktury)
        Me.Name = "SelectDoklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Vyberte fakturu pro import"
        CType(Me.lv_Faktury, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lv_Faktury As Ixleza.Controls.IListView
    Friend WithEvents btnImport As Ixleza.Controls.IStandardButton
    Friend WithEvents btnStorno As Ixleza.Controls.IStandardButton
End Class
