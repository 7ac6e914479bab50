<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPropertyAdd
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.CboMernaJednotka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance11
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(19, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 16)
        Me.Label2.TabIndex = 10006
        Me.Label2.Text = "Měrná jednotka:"
        '
        'CboMernaJednotka
        '
        Me.CboMernaJednotka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.Image = My.Resources.view_list_16
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton3.Appearance = Appearance8
        EditorButton3.Key = "Get"
        Me.CboMernaJednotka.ButtonsRight.Add(EditorButton3)
        Me.CboMernaJednotka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboMernaJednotka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMernaJednotka.Location = New System.Drawing.Point(135, 41)
        Me.CboMernaJednotka.MaxDropDownItems = 20
        Me.CboMernaJednotka.Name = "CboMernaJednotka"
        Me.CboMernaJednotka.Size = New System.Drawing.Size(296, 19)
        Me.CboMernaJednotka.TabIndex = 1
        '
        'TxtNazev
        '
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazev.Location = New System.Drawing.Point(135, 21)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(296, 19)
        Me.TxtNazev.TabIndex = 0
        '
        'Label1
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance12
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(19, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 10003
        Me.Label1.Text = "Název vlastnosti:"
        '
        'frmPropertyAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 141)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboMernaJednotka)
        Me.Controls.Add(Me.TxtNazev)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.CboMernaJednotka
        Me.Name = "frmPropertyAdd"
        Me.Text = "Vlastnost"
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboMernaJednotka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
End Class
