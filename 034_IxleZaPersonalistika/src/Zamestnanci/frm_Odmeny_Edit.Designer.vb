Namespace Zamestnanci
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Odmeny_Edit
    Inherits Ixleza.Controls.IForm

    'Overrides the default Dispose method. If the form    "owns" any controls that require disposal,
    'you need to add "components.Dispose()" right before "MyBase.Dispose(disposing)"
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label51 As Ixleza.Controls.ILabel
    Public WithEvents Label48 As Ixleza.Controls.ILabel
    Public WithEvents Label44 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisMena As Ixleza.Controls.IStandardButton
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents tZamestnanec As Ixleza.Controls.ITextEditor
    Friend WithEvents rbOdmena As Ixleza.Controls.IStandardOption
    Friend WithEvents rbPokuta As Ixleza.Controls.IStandardOption
    Friend WithEvents tCastka As Ixleza.Controls.ITextEditor
    Friend WithEvents tPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents cboCastkaMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents iZapsani As Ixleza.Controls.ITextEditor
    Friend WithEvents cboDruhOdmeny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisDruhOdmeny As Ixleza.Controls.IStandardButton
    Friend WithEvents tZavedl As Ixleza.Controls.ITextEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents cboYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Friend WithEvents frm_Odmeny_Edit_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Odmeny_Edit))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.tCastka = New Ixleza.Controls.ITextEditor()
        Me.cboDruhOdmeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.tPopis = New Ixleza.Controls.ITextEditor()
        Me.Label51 = New Ixleza.Controls.ILabel()
        Me.Label48 = New Ixleza.Controls.ILabel()
        Me.Label44 = New Ixleza.Controls.ILabel()
        Me.btnCisDruhOdmeny = New Ixleza.Controls.IStandardButton()
        Me.cboCastkaMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCisMena = New Ixleza.Controls.IStandardButton()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.iZapsani = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.tZamestnanec = New Ixleza.Controls.ITextEditor()
        Me.rbOdmena = New Ixleza.Controls.IStandardOption()
        Me.rbPokuta = New Ixleza.Controls.IStandardOption()
        Me.tZavedl = New Ixleza.Controls.ITextEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cboMonth = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.frm_Odmeny_Edit_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.tCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDruhOdmeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCastkaMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iZapsani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tZavedl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Odmeny_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoTranslate = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(315, 363)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance1
        Me.btnOK.AutoTranslate = True
        Me.btnOK.Location = New System.Drawing.Point(219, 363)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "Uložit"
        '
        'tCastka
        '
        Me.tCastka.AutoTranslate = True
        Me.tCastka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tCastka.Location = New System.Drawing.Point(112, 140)
        Me.tCastka.MaxLength = 12
        Me.tCastka.Name = "tCastka"
        Me.tCastka.Size = New System.Drawing.Size(84, 19)
        Me.tCastka.TabIndex = 5
        Me.tCastka.Tag = "admin"
        '
        'cboDruhOdmeny
        '
        Me.cboDruhOdmeny.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboDruhOdmeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboDruhOdmeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cboDruhOdmeny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDruhOdmeny.Location = New System.Drawing.Point(112, 68)
        Me.cboDruhOdmeny.MaxDropDownItems = 15
        Me.cboDruhOdmeny.Name = "cboDruhOdmeny"
        Me.cboDruhOdmeny.Size = New System.Drawing.Size(254, 19)
        Me.cboDruhOdmeny.TabIndex = 4
        Me.cboDruhOdmeny.Tag = "auto"
        '
        'tPopis
        '
        Me.tPopis.AutoTranslate = True
        Me.tPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tPopis.Location = New System.Drawing.Point(112, 164)
        Me.tPopis.MaxLength = 800
        Me.tPopis.Multiline = True
        Me.tPopis.Name = "tPopis"
        Me.tPopis.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tPopis.Size = New System.Drawing.Size(276, 108)
        Me.tPopis.TabIndex = 7
        Me.tPopis.Tag = "auto"
        '
        'Label51
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label51.Appearance = Appearance2
        Me.Label51.AutoTranslate = True
        Me.Label51.Location = New System.Drawing.Point(16, 140)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 18)
        Me.Label51.TabIndex = 384
        Me.Label51.Text = "Výše odměny :"
        '
        'Label48
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label48.Appearance = Appearance3
        Me.Label48.AutoTranslate = True
        Me.Label48.Location = New System.Drawing.Point(16, 164)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(96, 18)
        Me.Label48.TabIndex = 381
        Me.Label48.Text = "Popis :"
        '
        'Label44
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label44.Appearance = Appearance13
        Me.Label44.AutoTranslate = True
        Me.Label44.Location = New System.Drawing.Point(16, 68)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(96, 18)
        Me.Label44.TabIndex = 380
        Me.Label44.Text = "Druh odměny :"
        '
        'btnCisDruhOdmeny
        '
        Appearance14.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Me.btnCisDruhOdmeny.Appearance = Appearance14
        Me.btnCisDruhOdmeny.AutoTranslate = True
        Me.btnCisDruhOdmeny.ForeColor = System.Drawing.Color.Black
        Me.btnCisDruhOdmeny.Location = New System.Drawing.Point(368, 68)
        Me.btnCisDruhOdmeny.Name = "btnCisDruhOdmeny"
        Me.btnCisDruhOdmeny.ShowOutline = False
        Me.btnCisDruhOdmeny.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDruhOdmeny.TabIndex = 385
        Me.btnCisDruhOdmeny.TabStop = False
        Me.btnCisDruhOdmeny.Tag = "auto"
        '
        'cboCastkaMena
        '
        Me.cboCastkaMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboCastkaMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboCastkaMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cboCastkaMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboCastkaMena.Location = New System.Drawing.Point(200, 140)
        Me.cboCastkaMena.MaxDropDownItems = 15
        Me.cboCastkaMena.Name = "cboCastkaMena"
        Me.cboCastkaMena.Size = New System.Drawing.Size(76, 19)
        Me.cboCastkaMena.TabIndex = 6
        Me.cboCastkaMena.Tag = "admin"
        '
        'btnCisMena
        '
        Appearance15.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Me.btnCisMena.Appearance = Appearance15
        Me.btnCisMena.AutoTranslate = True
        Me.btnCisMena.ForeColor = System.Drawing.Color.Black
        Me.btnCisMena.Location = New System.Drawing.Point(280, 140)
        Me.btnCisMena.Name = "btnCisMena"
        Me.btnCisMena.ShowOutline = False
        Me.btnCisMena.Size = New System.Drawing.Size(21, 19)
        Me.btnCisMena.TabIndex = 387
        Me.btnCisMena.TabStop = False
        Me.btnCisMena.Tag = "admin"
        '
        'Label6
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance17
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(16, 276)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 18)
        Me.Label6.TabIndex = 397
        Me.Label6.Text = "Datum zapsání :"
        '
        'iZapsani
        '
        Me.iZapsani.AutoTranslate = True
        Me.iZapsani.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.iZapsani.Enabled = False
        Me.iZapsani.Location = New System.Drawing.Point(112, 276)
        Me.iZapsani.Name = "iZapsani"
        Me.iZapsani.Size = New System.Drawing.Size(116, 19)
        Me.iZapsani.TabIndex = 8
        '
        'Label1
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance18
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(16, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 18)
        Me.Label1.TabIndex = 408
        Me.Label1.Text = "Zaměstnanec :"
        '
        'tZamestnanec
        '
        Me.tZamestnanec.AutoTranslate = True
        Me.tZamestnanec.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tZamestnanec.Enabled = False
        Me.tZamestnanec.Location = New System.Drawing.Point(112, 12)
        Me.tZamestnanec.MaxLength = 80
        Me.tZamestnanec.Name = "tZamestnanec"
        Me.tZamestnanec.Size = New System.Drawing.Size(276, 19)
        Me.tZamestnanec.TabIndex = 1
        Me.tZamestnanec.Tag = ""
        '
        'rbOdmena
        '
        Me.rbOdmena.AutoTranslate = True
        Me.rbOdmena.Checked = True
        Me.rbOdmena.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbOdmena.Location = New System.Drawing.Point(112, 40)
        Me.rbOdmena.Name = "rbOdmena"
        Me.rbOdmena.Size = New System.Drawing.Size(76, 20)
        Me.rbOdmena.TabIndex = 2
        Me.rbOdmena.TabStop = True
        Me.rbOdmena.Tag = "auto"
        Me.rbOdmena.Text = "Odměna"
        '
        'rbPokuta
        '
        Me.rbPokuta.AutoTranslate = True
        Me.rbPokuta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbPokuta.Location = New System.Drawing.Point(200, 40)
        Me.rbPokuta.Name = "rbPokuta"
        Me.rbPokuta.Size = New System.Drawing.Size(76, 20)
        Me.rbPokuta.TabIndex = 3
        Me.rbPokuta.Tag = "auto"
        Me.rbPokuta.Text = "Pokuta"
        '
        'tZavedl
        '
        Me.tZavedl.AutoTranslate = True
        Me.tZavedl.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tZavedl.Enabled = False
        Me.tZavedl.Location = New System.Drawing.Point(112, 300)
        Me.tZavedl.MaxLength = 80
        Me.tZavedl.Name = "tZavedl"
        Me.tZavedl.Size = New System.Drawing.Size(276, 19)
        Me.tZavedl.TabIndex = 413
        Me.tZavedl.Tag = ""
        '
        'Label2
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance19
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(16, 300)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 18)
        Me.Label2.TabIndex = 412
        Me.Label2.Text = "Zapsal :"
        '
        'cboYear
        '
        Me.cboYear.FormatString = ""
        Me.cboYear.Location = New System.Drawing.Point(200, 92)
        Me.cboYear.MaskInput = "nnnn"
        Me.cboYear.MaxValue = 2100
        Me.cboYear.MinValue = 2000
        Me.cboYear.Name = "cboYear"
        Me.cboYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboYear.Size = New System.Drawing.Size(76, 21)
        Me.cboYear.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.cboYear.TabIndex = 416
        Me.cboYear.Tag = "auto"
        Me.cboYear.Value = 2000
        '
        'cboMonth
        '
        Me.cboMonth.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboMonth.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cboMonth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMonth.Location = New System.Drawing.Point(112, 92)
        Me.cboMonth.MaxDropDownItems = 15
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(84, 19)
        Me.cboMonth.TabIndex = 415
        Me.cboMonth.Tag = "auto"
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(16, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 18)
        Me.Label4.TabIndex = 414
        Me.Label4.Text = "Ve výplatě za :"
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.AutoTranslate = True
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraTextEditor1.Enabled = False
        Me.UltraTextEditor1.Location = New System.Drawing.Point(112, 116)
        Me.UltraTextEditor1.MaxLength = 80
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(164, 19)
        Me.UltraTextEditor1.TabIndex = 422
        Me.UltraTextEditor1.Tag = ""
        '
        'Label7
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance6
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(4, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 18)
        Me.Label7.TabIndex = 421
        Me.Label7.Text = "První možná výplata :"
        '
        'frm_Odmeny_Edit_Fill_Panel
        '
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.UltraTextEditor1)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label7)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.cboYear)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.cboMonth)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label4)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.tZavedl)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label2)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.rbPokuta)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.rbOdmena)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.tZamestnanec)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.iZapsani)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label6)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.btnCisMena)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.cboCastkaMena)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.btnCisDruhOdmeny)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.tCastka)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.cboDruhOdmeny)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.tPopis)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label51)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label48)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.Label44)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_Odmeny_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_Odmeny_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Odmeny_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Odmeny_Edit_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frm_Odmeny_Edit_Fill_Panel.Name = "frm_Odmeny_Edit_Fill_Panel"
        Me.frm_Odmeny_Edit_Fill_Panel.Size = New System.Drawing.Size(413, 403)
        Me.frm_Odmeny_Edit_Fill_Panel.TabIndex = 0
        '
        'frm_Odmeny_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(413, 403)
        Me.Controls.Add(Me.frm_Odmeny_Edit_Fill_Panel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_Odmeny_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odměny a pokuty"
        CType(Me.tCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDruhOdmeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCastkaMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iZapsani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tZavedl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Odmeny_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_Odmeny_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
