<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDod_SetVyreseni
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.dtVyresenoDodavatel = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.chkVyresenoDodavatel = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6.SuspendLayout()
        CType(Me.dtVyresenoDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyresenoDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 93)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(515, 44)
        Me.Panel6.TabIndex = 2
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(515, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(433, 10)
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
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(355, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'dtVyresenoDodavatel
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 14.0!
        Appearance7.Image = My.Resources.Resources.Security_Check
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.dtVyresenoDodavatel.Appearance = Appearance7
        Me.dtVyresenoDodavatel.AutoSize = False
        Me.dtVyresenoDodavatel.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.dtVyresenoDodavatel.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtVyresenoDodavatel.DateButtons.Add(DateButton1)
        Me.dtVyresenoDodavatel.Format = "dd.MM.yyyy"
        Me.dtVyresenoDodavatel.Location = New System.Drawing.Point(315, 27)
        Me.dtVyresenoDodavatel.Name = "dtVyresenoDodavatel"
        Me.dtVyresenoDodavatel.NonAutoSizeHeight = 23
        Me.dtVyresenoDodavatel.NullDateLabel = "(není)"
        Me.dtVyresenoDodavatel.Size = New System.Drawing.Size(176, 40)
        Me.dtVyresenoDodavatel.TabIndex = 1
        Me.dtVyresenoDodavatel.UseAppStyling = False
        Me.dtVyresenoDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.dtVyresenoDodavatel.Value = ""
        '
        'chkVyresenoDodavatel
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.TextHAlignAsString = "Right"
        Me.chkVyresenoDodavatel.Appearance = Appearance9
        Me.chkVyresenoDodavatel.BackColor = System.Drawing.Color.Transparent
        Me.chkVyresenoDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyresenoDodavatel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVyresenoDodavatel.Location = New System.Drawing.Point(0, 27)
        Me.chkVyresenoDodavatel.Name = "chkVyresenoDodavatel"
        Me.chkVyresenoDodavatel.Size = New System.Drawing.Size(309, 40)
        Me.chkVyresenoDodavatel.TabIndex = 0
        Me.chkVyresenoDodavatel.Tag = ""
        Me.chkVyresenoDodavatel.Text = "Reklamace vyřešena (ve vztahu k dodavateli)"
        '
        'frmDod_SetVyreseni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(515, 137)
        Me.Controls.Add(Me.dtVyresenoDodavatel)
        Me.Controls.Add(Me.chkVyresenoDodavatel)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDod_SetVyreseni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vyřešení reklmace s dodavatelem"
        Me.Panel6.ResumeLayout(False)
        CType(Me.dtVyresenoDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyresenoDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents dtVyresenoDodavatel As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkVyresenoDodavatel As Ixleza.Controls.IStandardCheckBox
End Class
