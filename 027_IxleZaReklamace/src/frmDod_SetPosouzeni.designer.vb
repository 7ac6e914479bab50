<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDod_SetPosouzeni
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDod_SetPosouzeni))
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim CalendarCombo_DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnCisDuvodNeuznaniDodavatel = New Ixleza.Controls.IStandardButton()
        Me.cboDOD_IDDuvodNeuznani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optDOD_Uznano = New Ixleza.Controls.IStandardOption()
        Me.optDOD_Neuznano = New Ixleza.Controls.IStandardOption()
        Me.chkDOD_Posouzeni = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDOD_Posouzeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Panel6.SuspendLayout()
        CType(Me.cboDOD_IDDuvodNeuznani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDOD_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_Posouzeni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 143)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(626, 44)
        Me.Panel6.TabIndex = 5
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(626, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(544, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(466, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnCisDuvodNeuznaniDodavatel
        '
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Me.BtnCisDuvodNeuznaniDodavatel.Appearance = Appearance38
        Me.BtnCisDuvodNeuznaniDodavatel.ForeColor = System.Drawing.Color.Black
        Me.BtnCisDuvodNeuznaniDodavatel.Location = New System.Drawing.Point(522, 101)
        Me.BtnCisDuvodNeuznaniDodavatel.Name = "BtnCisDuvodNeuznaniDodavatel"
        Me.BtnCisDuvodNeuznaniDodavatel.ShowFocusRect = False
        Me.BtnCisDuvodNeuznaniDodavatel.ShowOutline = False
        Me.BtnCisDuvodNeuznaniDodavatel.Size = New System.Drawing.Size(80, 22)
        Me.BtnCisDuvodNeuznaniDodavatel.TabIndex = 466
        Me.BtnCisDuvodNeuznaniDodavatel.TabStop = False
        Me.BtnCisDuvodNeuznaniDodavatel.Text = "Nastavení"
        '
        'cboDOD_IDDuvodNeuznani
        '
        Me.cboDOD_IDDuvodNeuznani.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cboDOD_IDDuvodNeuznani.Appearance = Appearance47
        Me.cboDOD_IDDuvodNeuznani.AutoSize = False
        Me.cboDOD_IDDuvodNeuznani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboDOD_IDDuvodNeuznani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboDOD_IDDuvodNeuznani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDOD_IDDuvodNeuznani.Location = New System.Drawing.Point(211, 74)
        Me.cboDOD_IDDuvodNeuznani.Name = "cboDOD_IDDuvodNeuznani"
        Me.cboDOD_IDDuvodNeuznani.Size = New System.Drawing.Size(391, 21)
        Me.cboDOD_IDDuvodNeuznani.TabIndex = 4
        '
        'optDOD_Uznano
        '
        Me.optDOD_Uznano.BackColor = System.Drawing.Color.Transparent
        Me.optDOD_Uznano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Uznano.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optDOD_Uznano.Location = New System.Drawing.Point(81, 45)
        Me.optDOD_Uznano.Name = "optDOD_Uznano"
        Me.optDOD_Uznano.Size = New System.Drawing.Size(124, 21)
        Me.optDOD_Uznano.TabIndex = 2
        Me.optDOD_Uznano.Tag = ""
        Me.optDOD_Uznano.Text = "Uznáno"
        Me.optDOD_Uznano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Uznano.UseVisualStyleBackColor = False
        '
        'optDOD_Neuznano
        '
        Me.optDOD_Neuznano.BackColor = System.Drawing.Color.Transparent
        Me.optDOD_Neuznano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Neuznano.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optDOD_Neuznano.Location = New System.Drawing.Point(81, 74)
        Me.optDOD_Neuznano.Name = "optDOD_Neuznano"
        Me.optDOD_Neuznano.Size = New System.Drawing.Size(124, 21)
        Me.optDOD_Neuznano.TabIndex = 3
        Me.optDOD_Neuznano.Tag = ""
        Me.optDOD_Neuznano.Text = "Neuznáno (důvod)"
        Me.optDOD_Neuznano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDOD_Neuznano.UseVisualStyleBackColor = False
        '
        'chkDOD_Posouzeni
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.chkDOD_Posouzeni.Appearance = Appearance37
        Me.chkDOD_Posouzeni.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_Posouzeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_Posouzeni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_Posouzeni.Location = New System.Drawing.Point(12, 21)
        Me.chkDOD_Posouzeni.Name = "chkDOD_Posouzeni"
        Me.chkDOD_Posouzeni.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_Posouzeni.TabIndex = 0
        Me.chkDOD_Posouzeni.Tag = ""
        Me.chkDOD_Posouzeni.Text = "Vyjádření (posouzení) dodavatele:"
        '
        'dtDOD_Posouzeni
        '
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.TextVAlignAsString = "Middle"
        Me.dtDOD_Posouzeni.Appearance = Appearance42
        Me.dtDOD_Posouzeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.dtDOD_Posouzeni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.dtDOD_Posouzeni.DateButtons.Add(CalendarCombo_DateButton5)
        Me.dtDOD_Posouzeni.Format = "dd.MM.yyyy"
        Me.dtDOD_Posouzeni.Location = New System.Drawing.Point(211, 19)
        Me.dtDOD_Posouzeni.Name = "dtDOD_Posouzeni"
        Me.dtDOD_Posouzeni.NonAutoSizeHeight = 23
        Me.dtDOD_Posouzeni.NullDateLabel = "(není)"
        Me.dtDOD_Posouzeni.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_Posouzeni.TabIndex = 1
        Me.dtDOD_Posouzeni.Value = ""
        '
        'frmDod_SetPosouzeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(626, 187)
        Me.Controls.Add(Me.BtnCisDuvodNeuznaniDodavatel)
        Me.Controls.Add(Me.cboDOD_IDDuvodNeuznani)
        Me.Controls.Add(Me.optDOD_Uznano)
        Me.Controls.Add(Me.optDOD_Neuznano)
        Me.Controls.Add(Me.chkDOD_Posouzeni)
        Me.Controls.Add(Me.dtDOD_Posouzeni)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDod_SetPosouzeni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Posouzení reklmace dodavatelem"
        Me.Panel6.ResumeLayout(False)
        CType(Me.cboDOD_IDDuvodNeuznani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDOD_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_Posouzeni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCisDuvodNeuznaniDodavatel As Ixleza.Controls.IStandardButton
    Public WithEvents cboDOD_IDDuvodNeuznani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optDOD_Uznano As Ixleza.Controls.IStandardOption
    Friend WithEvents optDOD_Neuznano As Ixleza.Controls.IStandardOption
    Friend WithEvents chkDOD_Posouzeni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_Posouzeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
End Class
