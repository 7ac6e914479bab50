<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_ZalohaDPHDoklad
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_ZalohaDPHDoklad))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DDZaloha_Zaklad_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_Celkem_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_DPH_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.DDZaloha_Zaklad_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label32 = New Ixleza.Controls.ILabel()
        Me.Label31 = New Ixleza.Controls.ILabel()
        Me.DDZaloha_Datum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.DDZaloha_Zaklad_Osvobozena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_Celkem_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_Cislo = New Ixleza.Controls.ITextEditor()
        Me.Label29 = New Ixleza.Controls.ILabel()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.DDZaloha_DPH_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label19 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.DDZaloha_Platba = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Add_ZalohaDPHDoklad_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.DDZaloha_Zaklad_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Celkem_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_DPH_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Zaklad_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Zaklad_Osvobozena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Celkem_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Cislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_DPH_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Platba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_ZalohaDPHDoklad_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DDZaloha_Zaklad_Zakladni
        '
        Me.DDZaloha_Zaklad_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Zaklad_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Zaklad_Zakladni.FormatString = "# ### ##0.00"
        Me.DDZaloha_Zaklad_Zakladni.Location = New System.Drawing.Point(217, 197)
        Me.DDZaloha_Zaklad_Zakladni.Name = "DDZaloha_Zaklad_Zakladni"
        Me.DDZaloha_Zaklad_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Zaklad_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Zaklad_Zakladni.TabIndex = 321
        Me.DDZaloha_Zaklad_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_Celkem_Zakladni
        '
        Me.DDZaloha_Celkem_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Celkem_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Celkem_Zakladni.FormatString = "# ### ##0.00"
        Me.DDZaloha_Celkem_Zakladni.Location = New System.Drawing.Point(401, 197)
        Me.DDZaloha_Celkem_Zakladni.Name = "DDZaloha_Celkem_Zakladni"
        Me.DDZaloha_Celkem_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Celkem_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Celkem_Zakladni.TabIndex = 323
        Me.DDZaloha_Celkem_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_DPH_Zakladni
        '
        Me.DDZaloha_DPH_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_DPH_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_DPH_Zakladni.FormatString = "# ### ##0.00"
        Me.DDZaloha_DPH_Zakladni.Location = New System.Drawing.Point(309, 197)
        Me.DDZaloha_DPH_Zakladni.Name = "DDZaloha_DPH_Zakladni"
        Me.DDZaloha_DPH_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_DPH_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_DPH_Zakladni.TabIndex = 322
        Me.DDZaloha_DPH_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label33.Appearance = Appearance8
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(63, 197)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(152, 20)
        Me.Label33.TabIndex = 320
        Me.Label33.Tag = "<LS:199#>"
        Me.Label33.Text = "Základní sazba DPH :"
        '
        'DDZaloha_Zaklad_Snizena
        '
        Me.DDZaloha_Zaklad_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Zaklad_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Zaklad_Snizena.FormatString = "# ### ##0.00"
        Me.DDZaloha_Zaklad_Snizena.Location = New System.Drawing.Point(217, 175)
        Me.DDZaloha_Zaklad_Snizena.Name = "DDZaloha_Zaklad_Snizena"
        Me.DDZaloha_Zaklad_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Zaklad_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Zaklad_Snizena.TabIndex = 319
        Me.DDZaloha_Zaklad_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label32
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label32.Appearance = Appearance11
        Me.Label32.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(63, 175)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(152, 20)
        Me.Label32.TabIndex = 318
        Me.Label32.Tag = "<LS:198#>"
        Me.Label32.Text = "Snížená sazba DPH :"
        '
        'Label31
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.Label31.Appearance = Appearance12
        Me.Label31.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(217, 135)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(88, 16)
        Me.Label31.TabIndex = 317
        Me.Label31.Tag = "<LS:200#>"
        Me.Label31.Text = "Základ daně :"
        '
        'DDZaloha_Datum
        '
        Me.DDZaloha_Datum.BackColor = System.Drawing.SystemColors.Window
        Me.DDZaloha_Datum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Datum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DDZaloha_Datum.DateButtons.Add(DateButton1)
        Me.DDZaloha_Datum.DateButtons.Add(DateButton2)
        Me.DDZaloha_Datum.Location = New System.Drawing.Point(217, 45)
        Me.DDZaloha_Datum.Name = "DDZaloha_Datum"
        Me.DDZaloha_Datum.NonAutoSizeHeight = 23
        Me.DDZaloha_Datum.Size = New System.Drawing.Size(104, 21)
        Me.DDZaloha_Datum.TabIndex = 307
        Me.DDZaloha_Datum.Value = CType(resources.GetObject("DDZaloha_Datum.Value"), Object)
        '
        'DDZaloha_Zaklad_Osvobozena
        '
        Me.DDZaloha_Zaklad_Osvobozena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Zaklad_Osvobozena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Zaklad_Osvobozena.FormatString = "# ### ##0.00"
        Me.DDZaloha_Zaklad_Osvobozena.Location = New System.Drawing.Point(217, 153)
        Me.DDZaloha_Zaklad_Osvobozena.Name = "DDZaloha_Zaklad_Osvobozena"
        Me.DDZaloha_Zaklad_Osvobozena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Zaklad_Osvobozena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Zaklad_Osvobozena.TabIndex = 312
        Me.DDZaloha_Zaklad_Osvobozena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_Celkem_Snizena
        '
        Me.DDZaloha_Celkem_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Celkem_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Celkem_Snizena.FormatString = "# ### ##0.00"
        Me.DDZaloha_Celkem_Snizena.Location = New System.Drawing.Point(401, 175)
        Me.DDZaloha_Celkem_Snizena.Name = "DDZaloha_Celkem_Snizena"
        Me.DDZaloha_Celkem_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Celkem_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Celkem_Snizena.TabIndex = 314
        Me.DDZaloha_Celkem_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_Cislo
        '
        Me.DDZaloha_Cislo.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Cislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Cislo.Location = New System.Drawing.Point(217, 95)
        Me.DDZaloha_Cislo.Name = "DDZaloha_Cislo"
        Me.DDZaloha_Cislo.Size = New System.Drawing.Size(272, 19)
        Me.DDZaloha_Cislo.TabIndex = 316
        '
        'Label29
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label29.Appearance = Appearance9
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(63, 95)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(152, 20)
        Me.Label29.TabIndex = 315
        Me.Label29.Tag = "<LS:196#>"
        Me.Label29.Text = "Číslo dokladu :"
        '
        'Label18
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance10
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(63, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(152, 20)
        Me.Label18.TabIndex = 306
        Me.Label18.Tag = "<LS:194#>"
        Me.Label18.Text = "Datum vystavení dokladu :"
        '
        'Label21
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.Label21.Appearance = Appearance4
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(309, 135)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(90, 16)
        Me.Label21.TabIndex = 310
        Me.Label21.Tag = "<LS:201#>"
        Me.Label21.Text = "DPH :"
        '
        'Label25
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.Label25.Appearance = Appearance5
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(403, 135)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(86, 16)
        Me.Label25.TabIndex = 311
        Me.Label25.Tag = "<LS:202#>"
        Me.Label25.Text = "Celkem s DPH :"
        '
        'DDZaloha_DPH_Snizena
        '
        Me.DDZaloha_DPH_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_DPH_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_DPH_Snizena.FormatString = "# ### ##0.00"
        Me.DDZaloha_DPH_Snizena.Location = New System.Drawing.Point(309, 175)
        Me.DDZaloha_DPH_Snizena.Name = "DDZaloha_DPH_Snizena"
        Me.DDZaloha_DPH_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_DPH_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_DPH_Snizena.TabIndex = 313
        Me.DDZaloha_DPH_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label19
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label19.Appearance = Appearance6
        Me.Label19.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(63, 153)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(152, 20)
        Me.Label19.TabIndex = 309
        Me.Label19.Tag = "<LS:197#>"
        Me.Label19.Text = "Osvobozeno od DPH  :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.BtnStorno.Appearance = Appearance13
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(471, 267)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 325
        Me.BtnStorno.Tag = "<LS:205#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(393, 267)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 324
        Me.BtnOK.Tag = "<LS:204#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnPrint.Appearance = Appearance1
        Me.BtnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnPrint.Location = New System.Drawing.Point(315, 267)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 326
        Me.BtnPrint.Tag = "<LS:203#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'DDZaloha_Platba
        '
        Me.DDZaloha_Platba.BackColor = System.Drawing.SystemColors.Window
        Me.DDZaloha_Platba.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Platba.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.DDZaloha_Platba.DateButtons.Add(DateButton3)
        Me.DDZaloha_Platba.DateButtons.Add(DateButton4)
        Me.DDZaloha_Platba.DateButtons.Add(DateButton5)
        Me.DDZaloha_Platba.Location = New System.Drawing.Point(217, 70)
        Me.DDZaloha_Platba.Name = "DDZaloha_Platba"
        Me.DDZaloha_Platba.NonAutoSizeHeight = 23
        Me.DDZaloha_Platba.Size = New System.Drawing.Size(104, 21)
        Me.DDZaloha_Platba.TabIndex = 328
        Me.DDZaloha_Platba.Value = CType(resources.GetObject("DDZaloha_Platba.Value"), Object)
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(63, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(152, 20)
        Me.Label1.TabIndex = 327
        Me.Label1.Tag = "<LS:195#>"
        Me.Label1.Text = "Datum přijetí platby :"
        '
        'Add_ZalohaDPHDoklad_Fill_Panel
        '
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Platba)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.BtnPrint)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Zaklad_Zakladni)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Celkem_Zakladni)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_DPH_Zakladni)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label33)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Zaklad_Snizena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label32)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label31)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Datum)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Zaklad_Osvobozena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Celkem_Snizena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Cislo)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label29)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label18)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label21)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label25)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_DPH_Snizena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label19)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Name = "Add_ZalohaDPHDoklad_Fill_Panel"
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Size = New System.Drawing.Size(555, 303)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.TabIndex = 0
        '
        'Add_ZalohaDPHDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(555, 303)
        Me.Controls.Add(Me.Add_ZalohaDPHDoklad_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_ZalohaDPHDoklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:193#>"
        Me.Text = "Daňový doklad na přijatou platbu"
        CType(Me.DDZaloha_Zaklad_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Celkem_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_DPH_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Zaklad_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Zaklad_Osvobozena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Celkem_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Cislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_DPH_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Platba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_ZalohaDPHDoklad_Fill_Panel.ResumeLayout(False)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DDZaloha_Zaklad_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DDZaloha_Celkem_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DDZaloha_DPH_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents DDZaloha_Zaklad_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label32 As Ixleza.Controls.ILabel
    Public WithEvents Label31 As Ixleza.Controls.ILabel
    Public WithEvents DDZaloha_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DDZaloha_Zaklad_Osvobozena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DDZaloha_Celkem_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents DDZaloha_Cislo As Ixleza.Controls.ITextEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Public WithEvents Label21 As Ixleza.Controls.ILabel
    Public WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents DDZaloha_DPH_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Public WithEvents DDZaloha_Platba As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Add_ZalohaDPHDoklad_Fill_Panel As System.Windows.Forms.Panel
End Class
