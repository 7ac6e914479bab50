Partial Class Add_Vlastnost
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtHodnota As Ixleza.Controls.ITextEditor
    Friend WithEvents CboMernaJednotka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCis_MJednotka_Zakladni As Ixleza.Controls.IStandardButton
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Vlastnost))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.CboVlastnost = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtHodnota = New Ixleza.Controls.ITextEditor
        Me.CboMernaJednotka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnCis_MJednotka_Zakladni = New Ixleza.Controls.IStandardButton
        Me.Button1 = New Ixleza.Controls.IStandardButton
        CType(Me.CboVlastnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(8, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 227
        Me.Label2.Text = "Vlastnost :"
        '
        'CboVlastnost
        '
        Me.CboVlastnost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboVlastnost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboVlastnost.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboVlastnost.Location = New System.Drawing.Point(90, 13)
        Me.CboVlastnost.Name = "CboVlastnost"
        Me.CboVlastnost.Size = New System.Drawing.Size(218, 19)
        Me.CboVlastnost.TabIndex = 0
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.Location = New System.Drawing.Point(8, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 224
        Me.Label1.Text = "Hodnota :"
        '
        'TxtHodnota
        '
        Me.TxtHodnota.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtHodnota.Location = New System.Drawing.Point(90, 35)
        Me.TxtHodnota.Name = "TxtHodnota"
        Me.TxtHodnota.Size = New System.Drawing.Size(106, 19)
        Me.TxtHodnota.TabIndex = 1
        '
        'CboMernaJednotka
        '
        Me.CboMernaJednotka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMernaJednotka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboMernaJednotka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMernaJednotka.Location = New System.Drawing.Point(198, 35)
        Me.CboMernaJednotka.Name = "CboMernaJednotka"
        Me.CboMernaJednotka.Size = New System.Drawing.Size(110, 19)
        Me.CboMernaJednotka.TabIndex = 2
        '
        'BtnCis_MJednotka_Zakladni
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.BtnCis_MJednotka_Zakladni.Appearance = Appearance7
        Me.BtnCis_MJednotka_Zakladni.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_MJednotka_Zakladni.Location = New System.Drawing.Point(308, 35)
        Me.BtnCis_MJednotka_Zakladni.Name = "BtnCis_MJednotka_Zakladni"
        Me.BtnCis_MJednotka_Zakladni.Size = New System.Drawing.Size(22, 19)
        Me.BtnCis_MJednotka_Zakladni.TabIndex = 234
        Me.BtnCis_MJednotka_Zakladni.TabStop = False
        '
        'Button1
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.Button1.Appearance = Appearance8
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(308, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 18)
        Me.Button1.TabIndex = 235
        Me.Button1.TabStop = False
        '
        'Add_Vlastnost
        '
        Me.AcceptButtonText = "Uložit"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(350, 110)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnCis_MJednotka_Zakladni)
        Me.Controls.Add(Me.CboMernaJednotka)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboVlastnost)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtHodnota)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Vlastnost"
        Me.Text = "Technická vlastnost"
        Me.Controls.SetChildIndex(Me.TxtHodnota, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.CboVlastnost, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.CboMernaJednotka, 0)
        Me.Controls.SetChildIndex(Me.BtnCis_MJednotka_Zakladni, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        CType(Me.CboVlastnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
