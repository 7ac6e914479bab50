Imports Ixleza.Controls

Partial Public Class AddVazba
	Inherits IForm

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
	Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
	Friend WithEvents AX_Objednavka1 As Core.NETCore.Objednavky.ActiveXControls.ctlShortCutObjednavka
	Friend WithEvents Label1 As Ixleza.Controls.ILabel
	Friend WithEvents Label2 As Ixleza.Controls.ILabel
	Friend WithEvents TxtMnozstvi As Ixleza.Controls.ITextEditor
	Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
	Friend WithEvents Label3 As Ixleza.Controls.ILabel

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AddVazba))
		Me.BtnStorno = New Ixleza.Controls.IStandardButton
		Me.BtnOK = New Ixleza.Controls.IStandardButton
		Me.AX_Objednavka1 = New Core.NETCore.Objednavky.ActiveXControls.ctlShortCutObjednavka
		Me.Label1 = New Ixleza.Controls.ILabel
		Me.Label2 = New Ixleza.Controls.ILabel
		Me.TxtMnozstvi = New Ixleza.Controls.ITextEditor
		Me.AX_ObchodniPripad1 = New Core.AX_ObchodniPripad
		Me.Label3 = New Ixleza.Controls.ILabel
		CType(Me.TxtMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BtnStorno
		'
		Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BtnStorno.Location = New System.Drawing.Point(372, 80)
		Me.BtnStorno.Name = "BtnStorno"
		Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
		Me.BtnStorno.TabIndex = 272
		Me.BtnStorno.Text = "Zavřít"
		'
		'BtnOK
		'
		Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
		Me.BtnOK.Location = New System.Drawing.Point(290, 80)
		Me.BtnOK.Name = "BtnOK"
		Me.BtnOK.Size = New System.Drawing.Size(80, 28)
		Me.BtnOK.TabIndex = 271
		Me.BtnOK.Text = "Uložit"
		'
		'AX_Objednavka1
		'
		Me.AX_Objednavka1.BackColor_Label = System.Drawing.SystemColors.Control
		Me.AX_Objednavka1.ForeColor_Label = System.Drawing.SystemColors.ControlText
		Me.AX_Objednavka1.Format = Core.NETCore.Objednavky.ActiveXControls.ctlShortCutObjednavka.AXFormat.OnlyButtons
		Me.AX_Objednavka1.IDDodavatel = -1
		Me.AX_Objednavka1.IDObjednavka = -1
		Me.AX_Objednavka1.IDOdberatel = -1
		Me.AX_Objednavka1.IDPolozka = -1
		Me.AX_Objednavka1.IDProdukt = -1
		Me.AX_Objednavka1.IDTypSeznamu = Core.NETCore.Objednavky.Enums.TypObjednavky.Odberatel
		Me.AX_Objednavka1.IsReadOnly = False
		Me.AX_Objednavka1.Location = New System.Drawing.Point(140, 42)
		Me.AX_Objednavka1.Name = "AX_Objednavka1"
		Me.AX_Objednavka1.Size = New System.Drawing.Size(312, 22)
		Me.AX_Objednavka1.TabIndex = 274
		Me.AX_Objednavka1.View_ClearButton = True
		Me.AX_Objednavka1.View_EditButton = True
		Me.AX_Objednavka1.View_GetButton = True
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 66)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(130, 20)
		Me.Label1.TabIndex = 275
		Me.Label1.Text = "Množství :"
		Me.Label1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(8, 42)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(130, 22)
		Me.Label2.TabIndex = 276
		Me.Label2.Text = "Objednávka odběratele :"
		Me.Label2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
		'
		'TxtMnozstvi
		'
		Me.TxtMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
		Me.TxtMnozstvi.Location = New System.Drawing.Point(140, 66)
		Me.TxtMnozstvi.Name = "TxtMnozstvi"
		Me.TxtMnozstvi.Size = New System.Drawing.Size(84, 19)
		Me.TxtMnozstvi.TabIndex = 277
		Me.TxtMnozstvi.Text = "0"
		'
		'AX_ObchodniPripad1
		'
		Me.AX_ObchodniPripad1.BackColor_Label = System.Drawing.SystemColors.Control
		Me.AX_ObchodniPripad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
		Me.AX_ObchodniPripad1.Format = Core.AX_ObchodniPripad.AXFormat.OnlyButtons
		Me.AX_ObchodniPripad1.IDKontakt = -1
		Me.AX_ObchodniPripad1.IDPripad = -1
		Me.AX_ObchodniPripad1.IsReadOnly = False
		Me.AX_ObchodniPripad1.Location = New System.Drawing.Point(140, 16)
		Me.AX_ObchodniPripad1.Name = "AX_ObchodniPripad1"
		Me.AX_ObchodniPripad1.Size = New System.Drawing.Size(312, 22)
		Me.AX_ObchodniPripad1.TabIndex = 377
		Me.AX_ObchodniPripad1.View_AddButton = True
		Me.AX_ObchodniPripad1.View_ClearButton = True
		Me.AX_ObchodniPripad1.View_EditButton = True
		Me.AX_ObchodniPripad1.View_GetButton = True
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(8, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(130, 22)
		Me.Label3.TabIndex = 378
		Me.Label3.Text = "Obchodní případ :"
		Me.Label3.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
		'
		'AddVazba
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.CancelButton = Me.BtnStorno
		Me.ClientSize = New System.Drawing.Size(460, 114)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.AX_ObchodniPripad1)
		Me.Controls.Add(Me.TxtMnozstvi)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.AX_Objednavka1)
		Me.Controls.Add(Me.BtnStorno)
		Me.Controls.Add(Me.BtnOK)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "AddVazba"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Vazba na objednávku odběratele"
		CType(Me.TxtMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
