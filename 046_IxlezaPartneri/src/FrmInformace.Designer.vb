<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInformace
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.FrmInformace_Fill_Panel = New System.Windows.Forms.Panel()
        Me.CtlUzivatel_Ziskal = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.btnOdemknout = New Ixleza.Controls.IStandardButton()
        Me.ctlUzivatel_Vlastnik = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.lblUzamceniVlastnika = New Ixleza.Controls.ILabel()
        Me.btnZamknout = New Ixleza.Controls.IStandardButton()
        Me.lblArchivoval = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.lblZavedl = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.LblStav = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.FrmInformace_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblDatum
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance1
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(148, 115)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(324, 20)
        Me.LblDatum.TabIndex = 3
        Me.LblDatum.Text = "00.00.0000"
        '
        'Label4
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance2
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(28, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = "<LS:698#>"
        Me.Label4.Text = "Datum zavedení :"
        '
        'FrmInformace_Fill_Panel
        '
        Me.FrmInformace_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.CtlUzivatel_Ziskal)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.btnOdemknout)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.ctlUzivatel_Vlastnik)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.lblUzamceniVlastnika)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.btnZamknout)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.lblArchivoval)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.UltraLabel6)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.lblZavedl)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.LblStav)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmInformace_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.FrmInformace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmInformace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmInformace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmInformace_Fill_Panel.Name = "FrmInformace_Fill_Panel"
        Me.FrmInformace_Fill_Panel.Size = New System.Drawing.Size(584, 393)
        Me.InboxControlStyler1.SetStyleSettings(Me.FrmInformace_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.FrmInformace_Fill_Panel.TabIndex = 0
        '
        'CtlUzivatel_Ziskal
        '
        Me.CtlUzivatel_Ziskal.BackColor = System.Drawing.Color.Transparent
        Me.CtlUzivatel_Ziskal.Caption = "Získal:"
        Me.CtlUzivatel_Ziskal.IDOsoba = -1
        Me.CtlUzivatel_Ziskal.isReadOnly = False
        Me.CtlUzivatel_Ziskal.Location = New System.Drawing.Point(55, 221)
        Me.CtlUzivatel_Ziskal.Name = "CtlUzivatel_Ziskal"
        Me.CtlUzivatel_Ziskal.Size = New System.Drawing.Size(497, 22)
        Me.CtlUzivatel_Ziskal.TabIndex = 372
        Me.CtlUzivatel_Ziskal.ViewArchived = False
        Me.CtlUzivatel_Ziskal.ViewClearButton = True
        Me.CtlUzivatel_Ziskal.ViewEditButton = False
        Me.CtlUzivatel_Ziskal.ViewGetButton = True
        Me.CtlUzivatel_Ziskal.ViewJensPokladnou = False
        Me.CtlUzivatel_Ziskal.ViewType = CType(3, Core.NETCore.Users.Enums.UserTypes)
        '
        'btnOdemknout
        '
        Me.btnOdemknout.AutoTranslate = True
        Me.btnOdemknout.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnOdemknout.Location = New System.Drawing.Point(143, 277)
        Me.btnOdemknout.Name = "btnOdemknout"
        Me.btnOdemknout.ShowOutline = False
        Me.btnOdemknout.Size = New System.Drawing.Size(77, 24)
        Me.btnOdemknout.TabIndex = 13
        Me.btnOdemknout.Tag = "<LS:702#>"
        Me.btnOdemknout.Text = "Odemknout"
        Me.btnOdemknout.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctlUzivatel_Vlastnik
        '
        Me.ctlUzivatel_Vlastnik.BackColor = System.Drawing.Color.Transparent
        Me.ctlUzivatel_Vlastnik.Caption = "Vlastník:"
        Me.ctlUzivatel_Vlastnik.IDOsoba = -1
        Me.ctlUzivatel_Vlastnik.isReadOnly = False
        Me.ctlUzivatel_Vlastnik.Location = New System.Drawing.Point(55, 193)
        Me.ctlUzivatel_Vlastnik.Name = "ctlUzivatel_Vlastnik"
        Me.ctlUzivatel_Vlastnik.Size = New System.Drawing.Size(497, 22)
        Me.ctlUzivatel_Vlastnik.TabIndex = 9
        Me.ctlUzivatel_Vlastnik.ViewArchived = False
        Me.ctlUzivatel_Vlastnik.ViewClearButton = True
        Me.ctlUzivatel_Vlastnik.ViewEditButton = False
        Me.ctlUzivatel_Vlastnik.ViewGetButton = True
        Me.ctlUzivatel_Vlastnik.ViewJensPokladnou = False
        Me.ctlUzivatel_Vlastnik.ViewType = CType(3, Core.NETCore.Users.Enums.UserTypes)
        '
        'lblUzamceniVlastnika
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblUzamceniVlastnika.Appearance = Appearance3
        Me.lblUzamceniVlastnika.AutoTranslate = True
        Me.lblUzamceniVlastnika.Location = New System.Drawing.Point(146, 249)
        Me.lblUzamceniVlastnika.Name = "lblUzamceniVlastnika"
        Me.lblUzamceniVlastnika.Size = New System.Drawing.Size(406, 23)
        Me.lblUzamceniVlastnika.TabIndex = 15
        Me.lblUzamceniVlastnika.Text = "Odemčeno"
        '
        'btnZamknout
        '
        Me.btnZamknout.AutoTranslate = True
        Me.btnZamknout.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnZamknout.Location = New System.Drawing.Point(226, 277)
        Me.btnZamknout.Name = "btnZamknout"
        Me.btnZamknout.ShowOutline = False
        Me.btnZamknout.Size = New System.Drawing.Size(77, 24)
        Me.btnZamknout.TabIndex = 12
        Me.btnZamknout.Tag = "<LS:703#>"
        Me.btnZamknout.Text = "Uzamknout"
        Me.btnZamknout.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblArchivoval
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Left"
        Me.lblArchivoval.Appearance = Appearance4
        Me.lblArchivoval.AutoTranslate = True
        Me.lblArchivoval.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblArchivoval.Location = New System.Drawing.Point(148, 167)
        Me.lblArchivoval.Name = "lblArchivoval"
        Me.lblArchivoval.Size = New System.Drawing.Size(404, 20)
        Me.lblArchivoval.TabIndex = 371
        Me.lblArchivoval.Text = "00.00.0000"
        '
        'UltraLabel1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 249)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(132, 23)
        Me.UltraLabel1.TabIndex = 14
        Me.UltraLabel1.Tag = "<LS:701#>"
        Me.UltraLabel1.Text = "Uzamčení vlastníka :"
        '
        'UltraLabel6
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance6
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(28, 167)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(118, 20)
        Me.UltraLabel6.TabIndex = 370
        Me.UltraLabel6.Tag = "<LS:700#>"
        Me.UltraLabel6.Text = "Archivoval :"
        '
        'lblZavedl
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Left"
        Me.lblZavedl.Appearance = Appearance7
        Me.lblZavedl.AutoTranslate = True
        Me.lblZavedl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZavedl.Location = New System.Drawing.Point(148, 141)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(404, 20)
        Me.lblZavedl.TabIndex = 369
        Me.lblZavedl.Text = "00.00.0000"
        '
        'UltraLabel4
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance8
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(28, 141)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(118, 20)
        Me.UltraLabel4.TabIndex = 368
        Me.UltraLabel4.Tag = "<LS:699#>"
        Me.UltraLabel4.Text = "Zavedl :"
        '
        'LblStav
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Left"
        Me.LblStav.Appearance = Appearance9
        Me.LblStav.AutoTranslate = True
        Me.LblStav.BackColorInternal = System.Drawing.Color.White
        Me.LblStav.Location = New System.Drawing.Point(148, 91)
        Me.LblStav.Name = "LblStav"
        Me.LblStav.Size = New System.Drawing.Size(228, 18)
        Me.LblStav.TabIndex = 367
        Me.LblStav.Text = "---"
        '
        'Label3
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance10
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(32, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 18)
        Me.Label3.TabIndex = 366
        Me.Label3.Tag = "<LS:697#>"
        Me.Label3.Text = "Status karty :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 349)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 365
        '
        'UltraLabel2
        '
        Appearance11.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance11.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance11.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(584, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(500, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = "<LS:705#>"
        Me.BtnCancel.Text = "Storno"
        Me.BtnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnOK.Location = New System.Drawing.Point(418, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(72, 25)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Tag = "<LS:704#>"
        Me.btnOK.Text = "OK"
        Me.btnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.ICaptionEditForm1.Text = "Informace o získání partnera"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Info_32__2_
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(584, 42)
        Me.ICaptionEditForm1.TabIndex = 375
        '
        'FrmInformace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(584, 393)
        Me.Controls.Add(Me.FrmInformace_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInformace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Informace"
        Me.FrmInformace_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents FrmInformace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents ctlUzivatel_Vlastnik As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents btnOdemknout As Ixleza.Controls.IStandardButton
    Friend WithEvents btnZamknout As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblUzamceniVlastnika As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents lblArchivoval As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents LblStav As Ixleza.Controls.ILabel
    Friend WithEvents CtlUzivatel_Ziskal As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
End Class
