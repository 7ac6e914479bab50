Partial Class AddPrilohaSmlouvy
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtPredmet As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtText As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents AddPrilohaSmlouvy_Fill_Panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim dateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddPrilohaSmlouvy))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtText = New Ixleza.Controls.ITextEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.TxtCislo = New Ixleza.Controls.ITextEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.DT_Datum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtPredmet = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.AddPrilohaSmlouvy_Fill_Panel = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        CType(Me.TxtText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPrilohaSmlouvy_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtText)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtCislo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DT_Datum)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtPredmet)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(466, 238)
        Me.GroupBox1.TabIndex = 135
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:135#>"
        Me.GroupBox1.Text = "Informace o dodatku ke smlouvě"
        '
        'TxtText
        '
        Me.TxtText.AutoTranslate = True
        Me.TxtText.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtText.Location = New System.Drawing.Point(120, 64)
        Me.TxtText.Multiline = True
        Me.TxtText.Name = "TxtText"
        Me.TxtText.Size = New System.Drawing.Size(340, 164)
        Me.TxtText.TabIndex = 131
        '
        'Label3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(8, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 18)
        Me.Label3.TabIndex = 130
        Me.Label3.Tag = "<LS:138#>"
        Me.Label3.Text = "Text dodatku :"
        '
        'TxtCislo
        '
        Me.TxtCislo.AutoTranslate = True
        Me.TxtCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCislo.Location = New System.Drawing.Point(318, 18)
        Me.TxtCislo.Name = "TxtCislo"
        Me.TxtCislo.Size = New System.Drawing.Size(142, 19)
        Me.TxtCislo.TabIndex = 129
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(206, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 18)
        Me.Label2.TabIndex = 128
        Me.Label2.Tag = "<LS:139#>"
        Me.Label2.Text = "Číslo dodatku :"
        '
        'DT_Datum
        '
        Me.DT_Datum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Datum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.DT_Datum.DateButtons.Add(dateButton1)
        Me.DT_Datum.Location = New System.Drawing.Point(120, 18)
        Me.DT_Datum.Name = "DT_Datum"
        Me.DT_Datum.NonAutoSizeHeight = 23
        Me.DT_Datum.Size = New System.Drawing.Size(84, 21)
        Me.DT_Datum.TabIndex = 126
        Me.DT_Datum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Datum.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 127
        Me.Label1.Tag = "<LS:136#>"
        Me.Label1.Text = "Datum podpisu :"
        '
        'TxtPredmet
        '
        Me.TxtPredmet.AutoTranslate = True
        Me.TxtPredmet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPredmet.Location = New System.Drawing.Point(120, 42)
        Me.TxtPredmet.Name = "TxtPredmet"
        Me.TxtPredmet.Size = New System.Drawing.Size(340, 19)
        Me.TxtPredmet.TabIndex = 125
        '
        'Label13
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance4
        Me.Label13.AutoTranslate = True
        Me.Label13.Location = New System.Drawing.Point(8, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 18)
        Me.Label13.TabIndex = 124
        Me.Label13.Tag = "<LS:137#>"
        Me.Label13.Text = "Předmět dodatku :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(393, 284)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 134
        Me.BtnStorno.Tag = "<LS:141#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance5
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(299, 284)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 133
        Me.BtnOK.Tag = "<LS:140#>"
        Me.BtnOK.Text = "Uložit"
        '
        'AddPrilohaSmlouvy_Fill_Panel
        '
        Me.AddPrilohaSmlouvy_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.AddPrilohaSmlouvy_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddPrilohaSmlouvy_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddPrilohaSmlouvy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddPrilohaSmlouvy_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddPrilohaSmlouvy_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddPrilohaSmlouvy_Fill_Panel.Name = "AddPrilohaSmlouvy_Fill_Panel"
        Me.AddPrilohaSmlouvy_Fill_Panel.Size = New System.Drawing.Size(487, 317)
        Me.AddPrilohaSmlouvy_Fill_Panel.TabIndex = 0
        '
        'AddPrilohaSmlouvy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(487, 317)
        Me.Controls.Add(Me.AddPrilohaSmlouvy_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddPrilohaSmlouvy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:134#>"
        Me.Text = "Dodatek ke smlouvě"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TxtText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPrilohaSmlouvy_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
