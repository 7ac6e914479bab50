Partial Class Add_Vlastnost
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtHodnota As Ixleza.Controls.ITextEditor
    Friend WithEvents CboMernaJednotka As Infragistics.Win.UltraWinEditors.UltraComboEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.CboVlastnost = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtHodnota = New Ixleza.Controls.ITextEditor
        Me.CboMernaJednotka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.CboVlastnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance12
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(2, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 227
        Me.Label2.Tag = ""
        Me.Label2.Text = "Vlastnost :"
        '
        'CboVlastnost
        '
        Me.CboVlastnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.Image = My.Resources.Resources.view_list_16
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance13
        EditorButton2.Key = "Get"
        EditorButton2.Text = ""
        Me.CboVlastnost.ButtonsRight.Add(EditorButton2)
        Me.CboVlastnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.CboVlastnost.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboVlastnost.Location = New System.Drawing.Point(84, 30)
        Me.CboVlastnost.MaxDropDownItems = 20
        Me.CboVlastnost.Name = "CboVlastnost"
        Me.CboVlastnost.Size = New System.Drawing.Size(304, 19)
        Me.CboVlastnost.TabIndex = 0
        '
        'Label1
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance9
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(2, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 224
        Me.Label1.Tag = ""
        Me.Label1.Text = "Hodnota :"
        '
        'TxtHodnota
        '
        Me.TxtHodnota.AutoTranslate = True
        Me.TxtHodnota.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtHodnota.Location = New System.Drawing.Point(84, 52)
        Me.TxtHodnota.Name = "TxtHodnota"
        Me.TxtHodnota.Size = New System.Drawing.Size(141, 19)
        Me.TxtHodnota.TabIndex = 1
        '
        'CboMernaJednotka
        '
        Me.CboMernaJednotka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.Image = My.Resources.Resources.view_list_16
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance10
        EditorButton1.Key = "Get"
        Me.CboMernaJednotka.ButtonsRight.Add(EditorButton1)
        Me.CboMernaJednotka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.CboMernaJednotka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMernaJednotka.Location = New System.Drawing.Point(231, 52)
        Me.CboMernaJednotka.MaxDropDownItems = 20
        Me.CboMernaJednotka.Name = "CboMernaJednotka"
        Me.CboMernaJednotka.Size = New System.Drawing.Size(157, 19)
        Me.CboMernaJednotka.TabIndex = 2
        '
        'Add_Vlastnost
        '
        Me.AcceptButtonText = "Uložit"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(420, 149)
        Me.Controls.Add(Me.CboMernaJednotka)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboVlastnost)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtHodnota)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.CboMernaJednotka
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Vlastnost"
        Me.Text = "Technická vlastnost"
        CType(Me.CboVlastnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
