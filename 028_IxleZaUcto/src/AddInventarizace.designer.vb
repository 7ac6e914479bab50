<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddInventarizace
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton10 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton11 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton12 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton13 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton14 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton15 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chkDoData = New Ixleza.Controls.IStandardCheckBox
        Me.DTKonecInventarizace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.cboTiskopis = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.cboUcet = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.DT_Zahajeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.LblZahajeni = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.DT_Ukonceni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.DT_Datum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.TxtProvedl = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtMisto = New Ixleza.Controls.ITextEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.TxtOsoba = New Ixleza.Controls.ITextEditor
        Me.cboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.optTisknout = New Ixleza.Controls.IStandardOption
        Me.optNhaled = New Ixleza.Controls.IStandardOption
        Me.AddInventarizace_Fill_Panel = New System.Windows.Forms.Panel
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        CType(Me.chkDoData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTKonecInventarizace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Zahajeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Ukonceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtProvedl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddInventarizace_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkDoData
        '
        Me.chkDoData.AutoTranslate = True
        Me.chkDoData.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chkDoData.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDoData.Location = New System.Drawing.Point(240, 132)
        Me.chkDoData.Name = "chkDoData"
        Me.chkDoData.Size = New System.Drawing.Size(66, 20)
        Me.chkDoData.TabIndex = 4
        Me.chkDoData.Tag = "<LS:304#>"
        Me.chkDoData.Text = "Do data"
        '
        'DTKonecInventarizace
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.DTKonecInventarizace.Appearance = Appearance12
        Me.DTKonecInventarizace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DTKonecInventarizace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DTKonecInventarizace.DateButtons.Add(DateButton1)
        Me.DTKonecInventarizace.DateButtons.Add(DateButton3)
        Me.DTKonecInventarizace.DateButtons.Add(DateButton4)
        Me.DTKonecInventarizace.Enabled = False
        Me.DTKonecInventarizace.Format = "dd.MMMM"
        Me.DTKonecInventarizace.Location = New System.Drawing.Point(312, 131)
        Me.DTKonecInventarizace.Name = "DTKonecInventarizace"
        Me.DTKonecInventarizace.NonAutoSizeHeight = 23
        Me.DTKonecInventarizace.Size = New System.Drawing.Size(175, 21)
        Me.DTKonecInventarizace.TabIndex = 5
        Me.DTKonecInventarizace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DTKonecInventarizace.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        Me.DTKonecInventarizace.YearScrollButtonsVisible = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboStredisko
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cboStredisko.Appearance = Appearance11
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(142, 176)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(345, 19)
        Me.cboStredisko.TabIndex = 7
        '
        'UltraLabel6
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance16
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(16, 176)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(120, 21)
        Me.UltraLabel6.TabIndex = 366
        Me.UltraLabel6.Tag = "<LS:302#>"
        Me.UltraLabel6.Text = "Středisko :"
        '
        'cboRok
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cboRok.Appearance = Appearance10
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok.Location = New System.Drawing.Point(142, 132)
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(92, 19)
        Me.cboRok.TabIndex = 3
        '
        'UltraLabel5
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance17
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(16, 132)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(120, 21)
        Me.UltraLabel5.TabIndex = 364
        Me.UltraLabel5.Tag = "<LS:300#>"
        Me.UltraLabel5.Text = "Účetní rok :"
        '
        'cboTiskopis
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.cboTiskopis.Appearance = Appearance13
        Me.cboTiskopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.Image = My.Resources.Resources.Options_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance6
        EditorButton1.Key = "Get"
        Me.cboTiskopis.ButtonsRight.Add(EditorButton1)
        Me.cboTiskopis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboTiskopis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskopis.Location = New System.Drawing.Point(142, 198)
        Me.cboTiskopis.Name = "cboTiskopis"
        Me.cboTiskopis.Size = New System.Drawing.Size(345, 19)
        Me.cboTiskopis.TabIndex = 8
        '
        'UltraLabel4
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance18
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(16, 198)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(120, 21)
        Me.UltraLabel4.TabIndex = 362
        Me.UltraLabel4.Tag = "<LS:303#>"
        Me.UltraLabel4.Text = "Vzhled sestavy :"
        '
        'cboUcet
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboUcet.Appearance = Appearance9
        Me.cboUcet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.Image = My.Resources.Resources.Options_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance1
        EditorButton2.Key = "Get"
        Me.cboUcet.ButtonsRight.Add(EditorButton2)
        Me.cboUcet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboUcet.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboUcet.Location = New System.Drawing.Point(142, 154)
        Me.cboUcet.Name = "cboUcet"
        Me.cboUcet.Size = New System.Drawing.Size(345, 19)
        Me.cboUcet.TabIndex = 6
        '
        'UltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 154)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(120, 21)
        Me.UltraLabel2.TabIndex = 360
        Me.UltraLabel2.Tag = "<LS:301#>"
        Me.UltraLabel2.Text = "Účet k inventarizaci :"
        '
        'DT_Zahajeni
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.DT_Zahajeni.Appearance = Appearance3
        Me.DT_Zahajeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Zahajeni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_Zahajeni.DateButtons.Add(DateButton5)
        Me.DT_Zahajeni.DateButtons.Add(DateButton6)
        Me.DT_Zahajeni.Location = New System.Drawing.Point(142, 60)
        Me.DT_Zahajeni.Name = "DT_Zahajeni"
        Me.DT_Zahajeni.NonAutoSizeHeight = 23
        Me.DT_Zahajeni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Zahajeni.TabIndex = 0
        Me.DT_Zahajeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Zahajeni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'LblZahajeni
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.LblZahajeni.Appearance = Appearance26
        Me.LblZahajeni.AutoTranslate = True
        Me.LblZahajeni.Location = New System.Drawing.Point(16, 60)
        Me.LblZahajeni.Name = "LblZahajeni"
        Me.LblZahajeni.Size = New System.Drawing.Size(120, 21)
        Me.LblZahajeni.TabIndex = 355
        Me.LblZahajeni.Tag = "<LS:297#>"
        Me.LblZahajeni.Text = "Okamžik zahájení :"
        '
        'LblDatum
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblDatum.Appearance = Appearance19
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.Location = New System.Drawing.Point(16, 108)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(120, 21)
        Me.LblDatum.TabIndex = 359
        Me.LblDatum.Tag = "<LS:299#>"
        Me.LblDatum.Text = "Datum provedení :"
        '
        'DT_Ukonceni
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.DT_Ukonceni.Appearance = Appearance4
        Me.DT_Ukonceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Ukonceni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_Ukonceni.DateButtons.Add(DateButton10)
        Me.DT_Ukonceni.DateButtons.Add(DateButton11)
        Me.DT_Ukonceni.DateButtons.Add(DateButton12)
        Me.DT_Ukonceni.Location = New System.Drawing.Point(142, 84)
        Me.DT_Ukonceni.Name = "DT_Ukonceni"
        Me.DT_Ukonceni.NonAutoSizeHeight = 23
        Me.DT_Ukonceni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Ukonceni.TabIndex = 1
        Me.DT_Ukonceni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Ukonceni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'DT_Datum
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.DT_Datum.Appearance = Appearance5
        Me.DT_Datum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Datum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DT_Datum.DateButtons.Add(DateButton13)
        Me.DT_Datum.DateButtons.Add(DateButton14)
        Me.DT_Datum.DateButtons.Add(DateButton15)
        Me.DT_Datum.Location = New System.Drawing.Point(142, 108)
        Me.DT_Datum.Name = "DT_Datum"
        Me.DT_Datum.NonAutoSizeHeight = 23
        Me.DT_Datum.Size = New System.Drawing.Size(92, 21)
        Me.DT_Datum.TabIndex = 2
        Me.DT_Datum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Datum.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label5
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance20
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(16, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 21)
        Me.Label5.TabIndex = 357
        Me.Label5.Tag = "<LS:298#>"
        Me.Label5.Text = "Okamžik ukončení :"
        '
        'TxtProvedl
        '
        Me.TxtProvedl.AutoTranslate = True
        Me.TxtProvedl.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtProvedl.Location = New System.Drawing.Point(142, 220)
        Me.TxtProvedl.Name = "TxtProvedl"
        Me.TxtProvedl.Size = New System.Drawing.Size(345, 19)
        Me.TxtProvedl.TabIndex = 9
        Me.TxtProvedl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance21
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(16, 220)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 19)
        Me.Label1.TabIndex = 348
        Me.Label1.Tag = "<LS:305#>"
        Me.Label1.Text = "Inventarizaci provedl :"
        '
        'TxtMisto
        '
        Me.TxtMisto.AutoTranslate = True
        Me.TxtMisto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtMisto.Location = New System.Drawing.Point(142, 264)
        Me.TxtMisto.Name = "TxtMisto"
        Me.TxtMisto.Size = New System.Drawing.Size(345, 19)
        Me.TxtMisto.TabIndex = 11
        Me.TxtMisto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance22
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(16, 242)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 19)
        Me.Label2.TabIndex = 350
        Me.Label2.Tag = "<LS:306#>"
        Me.Label2.Text = "Odpovědná osoba :"
        '
        'Label3
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance23
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(16, 264)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 19)
        Me.Label3.TabIndex = 352
        Me.Label3.Tag = "<LS:307#>"
        Me.Label3.Text = "V (místo) :"
        '
        'TxtOsoba
        '
        Me.TxtOsoba.AutoTranslate = True
        Me.TxtOsoba.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtOsoba.Location = New System.Drawing.Point(142, 242)
        Me.TxtOsoba.Name = "TxtOsoba"
        Me.TxtOsoba.Size = New System.Drawing.Size(345, 19)
        Me.TxtOsoba.TabIndex = 10
        Me.TxtOsoba.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboTiskarna
        '
        Me.cboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskarna.Location = New System.Drawing.Point(142, 60)
        Me.cboTiskarna.Name = "cboTiskarna"
        Me.cboTiskarna.Size = New System.Drawing.Size(345, 21)
        Me.cboTiskarna.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance34
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(56, 60)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(80, 21)
        Me.UltraLabel1.TabIndex = 364
        Me.UltraLabel1.Tag = "<LS:310#>"
        Me.UltraLabel1.Text = "Tiskárna :"
        '
        'optTisknout
        '
        Me.optTisknout.AutoTranslate = True
        Me.optTisknout.BackColor = System.Drawing.Color.Transparent
        Me.optTisknout.Location = New System.Drawing.Point(142, 33)
        Me.optTisknout.Name = "optTisknout"
        Me.optTisknout.Size = New System.Drawing.Size(240, 24)
        Me.optTisknout.TabIndex = 1
        Me.optTisknout.Tag = "<LS:309#>"
        Me.optTisknout.Text = "Tisknout"
        Me.optTisknout.UseVisualStyleBackColor = False
        '
        'optNhaled
        '
        Me.optNhaled.AutoTranslate = True
        Me.optNhaled.BackColor = System.Drawing.Color.Transparent
        Me.optNhaled.Checked = True
        Me.optNhaled.Location = New System.Drawing.Point(142, 11)
        Me.optNhaled.Name = "optNhaled"
        Me.optNhaled.Size = New System.Drawing.Size(240, 24)
        Me.optNhaled.TabIndex = 0
        Me.optNhaled.TabStop = True
        Me.optNhaled.Tag = "<LS:308#>"
        Me.optNhaled.Text = "Zobrazit náhled"
        Me.optNhaled.UseVisualStyleBackColor = False
        '
        'AddInventarizace_Fill_Panel
        '
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.Panel2)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.chkDoData)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.DTKonecInventarizace)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.TxtProvedl)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.cboStredisko)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.UltraLabel6)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.cboRok)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.UltraLabel5)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.cboTiskopis)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.TxtMisto)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.cboUcet)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.DT_Zahajeni)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.LblZahajeni)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.Label3)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.DT_Ukonceni)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.TxtOsoba)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.DT_Datum)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.Label5)
        Me.AddInventarizace_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.AddInventarizace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddInventarizace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddInventarizace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddInventarizace_Fill_Panel.Name = "AddInventarizace_Fill_Panel"
        Me.AddInventarizace_Fill_Panel.Size = New System.Drawing.Size(513, 396)
        Me.AddInventarizace_Fill_Panel.TabIndex = 0
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 300)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(513, 2)
        Me.MenuSplitterH1.TabIndex = 368
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.optTisknout)
        Me.Panel2.Controls.Add(Me.cboTiskarna)
        Me.Panel2.Controls.Add(Me.optNhaled)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 302)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(513, 94)
        Me.Panel2.TabIndex = 12
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Inventarizace účtu"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Book_Dictionary_Progress_Green
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MaximumSize = New System.Drawing.Size(0, 42)
        Me.ICaptionEditForm1.MinimumSize = New System.Drawing.Size(50, 42)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(50, 42)
        Me.ICaptionEditForm1.TabIndex = 0
        '
        'AddInventarizace
        '
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(513, 440)
        Me.Controls.Add(Me.AddInventarizace_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LastControl = Me.cboTiskarna
        Me.MaximizeBox = False
        Me.Name = "AddInventarizace"
        Me.PrintButtonVisible = True
        Me.Tag = ""
        Me.Text = "Inventarizace účtu - průvodce"
        Me.Controls.SetChildIndex(Me.AddInventarizace_Fill_Panel, 0)
        CType(Me.chkDoData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTKonecInventarizace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Zahajeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Ukonceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtProvedl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddInventarizace_Fill_Panel.ResumeLayout(False)
        Me.AddInventarizace_Fill_Panel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents DT_Zahajeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblZahajeni As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Public WithEvents DT_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents AddInventarizace_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents DT_Ukonceni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtProvedl As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtMisto As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtOsoba As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboUcet As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optTisknout As Ixleza.Controls.IStandardOption
    Friend WithEvents optNhaled As Ixleza.Controls.IStandardOption
    Friend WithEvents cboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTiskopis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Public WithEvents DTKonecInventarizace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkDoData As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
