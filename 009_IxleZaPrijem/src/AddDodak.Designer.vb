Partial Class AddDodak
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents AddDodak_Fill_Panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.AddDodak_Fill_Panel = New System.Windows.Forms.Panel()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddDodak_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance17
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(12, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 20)
        Me.Label9.TabIndex = 297
        Me.Label9.Tag = "<LS:945#>"
        Me.Label9.Text = "Dodací list :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Custom]
        Me.TxtPoznamka.Location = New System.Drawing.Point(146, 58)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(286, 64)
        Me.TxtPoznamka.TabIndex = 291
        '
        'Label13
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance10
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(12, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 22)
        Me.Label13.TabIndex = 294
        Me.Label13.Tag = "<LS:947#>"
        Me.Label13.Text = "Poznámka :"
        '
        'DT_Od
        '
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Custom]
        Me.DT_Od.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXP
        Me.DT_Od.DateButtons.Add(DateButton1)
        Me.DT_Od.Location = New System.Drawing.Point(146, 34)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(90, 21)
        Me.DT_Od.TabIndex = 293
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label4
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance2
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 20)
        Me.Label4.TabIndex = 290
        Me.Label4.Tag = "<LS:946#>"
        Me.Label4.Text = "Datum :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(360, 143)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 288
        Me.BtnStorno.Tag = "<LS:949#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnOK.Location = New System.Drawing.Point(282, 143)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 287
        Me.BtnOK.Tag = "<LS:948#>"
        Me.BtnOK.Text = "Uložit"
        '
        'AddDodak_Fill_Panel
        '
        Me.AddDodak_Fill_Panel.Controls.Add(Me.Label9)
        Me.AddDodak_Fill_Panel.Controls.Add(Me.AX_Doklad1)
        Me.AddDodak_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddDodak_Fill_Panel.Controls.Add(Me.Label13)
        Me.AddDodak_Fill_Panel.Controls.Add(Me.DT_Od)
        Me.AddDodak_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddDodak_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddDodak_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddDodak_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDodak_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddDodak_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddDodak_Fill_Panel.Name = "AddDodak_Fill_Panel"
        Me.AddDodak_Fill_Panel.Size = New System.Drawing.Size(444, 180)
        Me.AddDodak_Fill_Panel.TabIndex = 0
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Medium
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(146, 10)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(288, 22)
        Me.AX_Doklad1.TabIndex = 296
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = Core.GrmGetDoklady.ZobrazeniDodacichListu.VystavenNakupDokl
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'AddDodak
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(444, 180)
        Me.Controls.Add(Me.AddDodak_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddDodak"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:944#>"
        Me.Text = "Vazba na dodací list"
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddDodak_Fill_Panel.ResumeLayout(False)
        Me.AddDodak_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
