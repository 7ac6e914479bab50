<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddOdmenaPokuta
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.AddOdmenaPokuta_Fill_Panel = New System.Windows.Forms.Panel()
        Me.CtlUzivatel1 = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.lblZavedl = New Ixleza.Controls.ILabel()
        Me.lblDatumZavedeni = New Ixleza.Controls.ILabel()
        Me.lblDalsiVyplata = New Ixleza.Controls.ILabel()
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.btnCisDruhOdmeny = New Ixleza.Controls.IStandardButton()
        Me.nmCastka = New Ixleza.Controls.ITextEditor()
        Me.cboDruhOdmeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtPopis = New Ixleza.Controls.ITextEditor()
        Me.lblOdmenaPokutaVyse = New Ixleza.Controls.ILabel()
        Me.Label48 = New Ixleza.Controls.ILabel()
        Me.lblDruh = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.optPokuta = New Ixleza.Controls.IStandardOption()
        Me.optOdmena = New Ixleza.Controls.IStandardOption()
        Me.AddOdmenaPokuta_Fill_Panel.SuspendLayout()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDruhOdmeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddOdmenaPokuta_Fill_Panel
        '
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.CtlUzivatel1)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.cboRok)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.lblMena)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.lblZavedl)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.lblDatumZavedeni)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.lblDalsiVyplata)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.cboMesic)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.Label6)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.btnCisDruhOdmeny)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.nmCastka)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.cboDruhOdmeny)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.txtPopis)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.lblOdmenaPokutaVyse)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.Label48)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.lblDruh)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.optPokuta)
        Me.AddOdmenaPokuta_Fill_Panel.Controls.Add(Me.optOdmena)
        Me.AddOdmenaPokuta_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddOdmenaPokuta_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddOdmenaPokuta_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddOdmenaPokuta_Fill_Panel.Name = "AddOdmenaPokuta_Fill_Panel"
        Me.AddOdmenaPokuta_Fill_Panel.Size = New System.Drawing.Size(508, 361)
        Me.AddOdmenaPokuta_Fill_Panel.TabIndex = 0
        '
        'CtlUzivatel1
        '
        Me.CtlUzivatel1.Caption = "Osoba :"
        Me.CtlUzivatel1.IDOsoba = -1
        Me.CtlUzivatel1.isReadOnly = False
        Me.CtlUzivatel1.Location = New System.Drawing.Point(27, 22)
        Me.CtlUzivatel1.Name = "CtlUzivatel1"
        Me.CtlUzivatel1.Size = New System.Drawing.Size(462, 22)
        Me.CtlUzivatel1.TabIndex = 444
        Me.CtlUzivatel1.Tag = "<LS:50#>"
        Me.CtlUzivatel1.ViewArchived = False
        Me.CtlUzivatel1.ViewClearButton = True
        Me.CtlUzivatel1.ViewEditButton = True
        Me.CtlUzivatel1.ViewGetButton = True
        Me.CtlUzivatel1.ViewJensPokladnou = False
        Me.CtlUzivatel1.ViewType = Core.NETCore.Users.Enums.UserTypes.Employee
        '
        'cboRok
        '
        Me.cboRok.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboRok.Appearance = Appearance6
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok.Location = New System.Drawing.Point(204, 186)
        Me.cboRok.MaxDropDownItems = 15
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(84, 19)
        Me.cboRok.TabIndex = 443
        Me.cboRok.Tag = "auto"
        '
        'lblMena
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.lblMena.Appearance = Appearance3
        Me.lblMena.Location = New System.Drawing.Point(204, 210)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(76, 18)
        Me.lblMena.TabIndex = 442
        Me.lblMena.Text = "---"
        '
        'lblZavedl
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.lblZavedl.Appearance = Appearance11
        Me.lblZavedl.Location = New System.Drawing.Point(116, 258)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(207, 18)
        Me.lblZavedl.TabIndex = 441
        Me.lblZavedl.Text = "---"
        '
        'lblDatumZavedeni
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.lblDatumZavedeni.Appearance = Appearance8
        Me.lblDatumZavedeni.Location = New System.Drawing.Point(116, 234)
        Me.lblDatumZavedeni.Name = "lblDatumZavedeni"
        Me.lblDatumZavedeni.Size = New System.Drawing.Size(207, 18)
        Me.lblDatumZavedeni.TabIndex = 440
        Me.lblDatumZavedeni.Text = "---"
        '
        'lblDalsiVyplata
        '
        Appearance9.TextHAlignAsString = "Center"
        Me.lblDalsiVyplata.Appearance = Appearance9
        Me.lblDalsiVyplata.Location = New System.Drawing.Point(282, 188)
        Me.lblDalsiVyplata.Name = "lblDalsiVyplata"
        Me.lblDalsiVyplata.Size = New System.Drawing.Size(207, 18)
        Me.lblDalsiVyplata.TabIndex = 439
        Me.lblDalsiVyplata.Text = "---"
        '
        'cboMesic
        '
        Me.cboMesic.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cboMesic.Appearance = Appearance10
        Me.cboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMesic.Location = New System.Drawing.Point(116, 186)
        Me.cboMesic.MaxDropDownItems = 15
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(84, 19)
        Me.cboMesic.TabIndex = 437
        Me.cboMesic.Tag = "auto"
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.Location = New System.Drawing.Point(14, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 18)
        Me.Label4.TabIndex = 436
        Me.Label4.Tag = "<LS:55#>"
        Me.Label4.Text = "Ve výplatě za :"
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.Location = New System.Drawing.Point(14, 258)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 18)
        Me.Label2.TabIndex = 434
        Me.Label2.Tag = "<LS:58#>"
        Me.Label2.Text = "Zapsal :"
        '
        'Label6
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance1
        Me.Label6.Location = New System.Drawing.Point(14, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 18)
        Me.Label6.TabIndex = 433
        Me.Label6.Tag = "<LS:57#>"
        Me.Label6.Text = "Datum zapsání :"
        '
        'btnCisDruhOdmeny
        '
        Appearance5.Image = My.Resources.Resources.Ciselnik_16
        Me.btnCisDruhOdmeny.Appearance = Appearance5
        Me.btnCisDruhOdmeny.ForeColor = System.Drawing.Color.Black
        Me.btnCisDruhOdmeny.Location = New System.Drawing.Point(468, 80)
        Me.btnCisDruhOdmeny.Name = "btnCisDruhOdmeny"
        Me.btnCisDruhOdmeny.ShowOutline = False
        Me.btnCisDruhOdmeny.Size = New System.Drawing.Size(21, 18)
        Me.btnCisDruhOdmeny.TabIndex = 431
        Me.btnCisDruhOdmeny.TabStop = False
        Me.btnCisDruhOdmeny.Tag = "auto"
        '
        'nmCastka
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextHAlignAsString = "Right"
        Me.nmCastka.Appearance = Appearance7
        Me.nmCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCastka.Location = New System.Drawing.Point(116, 209)
        Me.nmCastka.MaxLength = 12
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.Size = New System.Drawing.Size(84, 19)
        Me.nmCastka.TabIndex = 424
        Me.nmCastka.Tag = "admin"
        '
        'cboDruhOdmeny
        '
        Me.cboDruhOdmeny.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.cboDruhOdmeny.Appearance = Appearance12
        Me.cboDruhOdmeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDruhOdmeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboDruhOdmeny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDruhOdmeny.Location = New System.Drawing.Point(116, 80)
        Me.cboDruhOdmeny.MaxDropDownItems = 15
        Me.cboDruhOdmeny.Name = "cboDruhOdmeny"
        Me.cboDruhOdmeny.Size = New System.Drawing.Size(346, 19)
        Me.cboDruhOdmeny.TabIndex = 423
        Me.cboDruhOdmeny.Tag = "auto"
        '
        'txtPopis
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.txtPopis.Appearance = Appearance13
        Me.txtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPopis.Location = New System.Drawing.Point(116, 104)
        Me.txtPopis.MaxLength = 80
        Me.txtPopis.Multiline = True
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPopis.Size = New System.Drawing.Size(373, 76)
        Me.txtPopis.TabIndex = 426
        Me.txtPopis.Tag = "auto"
        '
        'lblOdmenaPokutaVyse
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.lblOdmenaPokutaVyse.Appearance = Appearance14
        Me.lblOdmenaPokutaVyse.Location = New System.Drawing.Point(14, 209)
        Me.lblOdmenaPokutaVyse.Name = "lblOdmenaPokutaVyse"
        Me.lblOdmenaPokutaVyse.Size = New System.Drawing.Size(96, 18)
        Me.lblOdmenaPokutaVyse.TabIndex = 430
        Me.lblOdmenaPokutaVyse.Tag = "<LS:56#>"
        Me.lblOdmenaPokutaVyse.Text = "Výše odměny :"
        '
        'Label48
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label48.Appearance = Appearance15
        Me.Label48.Location = New System.Drawing.Point(30, 104)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(80, 19)
        Me.Label48.TabIndex = 429
        Me.Label48.Tag = "<LS:54#>"
        Me.Label48.Text = "Popis :"
        '
        'lblDruh
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.lblDruh.Appearance = Appearance16
        Me.lblDruh.Location = New System.Drawing.Point(30, 80)
        Me.lblDruh.Name = "lblDruh"
        Me.lblDruh.Size = New System.Drawing.Size(80, 18)
        Me.lblDruh.TabIndex = 428
        Me.lblDruh.Tag = "<LS:53#>"
        Me.lblDruh.Text = "Druh odměny :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(340, 324)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 377
        Me.BtnOK.Tag = "<LS:59#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(418, 325)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 378
        Me.BtnStorno.Tag = "<LS:60#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'optPokuta
        '
        Me.optPokuta.Location = New System.Drawing.Point(219, 50)
        Me.optPokuta.Name = "optPokuta"
        Me.optPokuta.Size = New System.Drawing.Size(97, 24)
        Me.optPokuta.TabIndex = 1
        Me.optPokuta.Tag = "<LS:52#>"
        Me.optPokuta.Text = "Pokuta"
        Me.optPokuta.UseVisualStyleBackColor = True
        '
        'optOdmena
        '
        Me.optOdmena.Location = New System.Drawing.Point(116, 50)
        Me.optOdmena.Name = "optOdmena"
        Me.optOdmena.Size = New System.Drawing.Size(97, 24)
        Me.optOdmena.TabIndex = 0
        Me.optOdmena.Tag = "<LS:51#>"
        Me.optOdmena.Text = "Odměna"
        Me.optOdmena.UseVisualStyleBackColor = True
        '
        'AddOdmenaPokuta
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(508, 361)
        Me.Controls.Add(Me.AddOdmenaPokuta_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddOdmenaPokuta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:49#>"
        Me.Text = "Odměna/pokuta"
        Me.AddOdmenaPokuta_Fill_Panel.ResumeLayout(False)
        Me.AddOdmenaPokuta_Fill_Panel.PerformLayout()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDruhOdmeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AddOdmenaPokuta_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents optPokuta As Ixleza.Controls.IStandardOption
    Friend WithEvents optOdmena As Ixleza.Controls.IStandardOption
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents lblDalsiVyplata As Ixleza.Controls.ILabel
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDruhOdmeny As Ixleza.Controls.IStandardButton
    Friend WithEvents nmCastka As Ixleza.Controls.ITextEditor
    Friend WithEvents cboDruhOdmeny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Public WithEvents lblOdmenaPokutaVyse As Ixleza.Controls.ILabel
    Public WithEvents Label48 As Ixleza.Controls.ILabel
    Public WithEvents lblDruh As Ixleza.Controls.ILabel
    Public WithEvents lblMena As Ixleza.Controls.ILabel
    Public WithEvents lblZavedl As Ixleza.Controls.ILabel
    Public WithEvents lblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CtlUzivatel1 As Core.NETCore.Users.GUI.ctlUzivatel
End Class
