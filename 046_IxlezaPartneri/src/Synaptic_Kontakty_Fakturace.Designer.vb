<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Kontakty_Fakturace
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Dny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents OptNaDodaciList As Ixleza.Controls.IStandardOption
    Friend WithEvents optFaktura As Ixleza.Controls.IStandardOption
    Friend WithEvents optParagon As Ixleza.Controls.IStandardOption
    Friend WithEvents OptNaFakturu As Ixleza.Controls.IStandardOption
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim pnlDoklad As System.Windows.Forms.Panel = New System.Windows.Forms.Panel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.nm_Dny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.OptNaDodaciList = New Ixleza.Controls.IStandardOption()
        Me.OptNaFakturu = New Ixleza.Controls.IStandardOption()
        Me.optFaktura = New Ixleza.Controls.IStandardOption()
        Me.optParagon = New Ixleza.Controls.IStandardOption()
        CType(Me.nm_Dny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label9
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label9.Appearance = Appearance1
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(176, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 18)
        Me.Label9.TabIndex = 9
        Me.Label9.Tag = "<LS:35#>"
        Me.Label9.Text = "den v měsíci."
        '
        'nm_Dny
        '
        Me.nm_Dny.FormatString = "#0"
        Me.nm_Dny.Location = New System.Drawing.Point(130, 94)
        Me.nm_Dny.MaskInput = "nn"
        Me.nm_Dny.MaxValue = 28
        Me.nm_Dny.MinValue = 1
        Me.nm_Dny.Name = "nm_Dny"
        Me.nm_Dny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Dny.Size = New System.Drawing.Size(44, 21)
        Me.nm_Dny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Dny.TabIndex = 8
        Me.nm_Dny.Value = 1
        '
        'Label6
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance3
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(4, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 18)
        Me.Label6.TabIndex = 7
        Me.Label6.Tag = "<LS:34#>"
        Me.Label6.Text = "Fakturace vždy :"
        '
        'OptNaDodaciList
        '
        Me.OptNaDodaciList.AutoTranslate = True
        Me.OptNaDodaciList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptNaDodaciList.Location = New System.Drawing.Point(4, 76)
        Me.OptNaDodaciList.Name = "OptNaDodaciList"
        Me.OptNaDodaciList.Size = New System.Drawing.Size(254, 18)
        Me.OptNaDodaciList.TabIndex = 6
        Me.OptNaDodaciList.Tag = "<LS:33#>"
        Me.OptNaDodaciList.Text = "Výdej na dodací listy"
        '
        'OptNaFakturu
        '
        Me.OptNaFakturu.AutoTranslate = True
        Me.OptNaFakturu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptNaFakturu.Location = New System.Drawing.Point(4, 2)
        Me.OptNaFakturu.Name = "OptNaFakturu"
        Me.OptNaFakturu.Size = New System.Drawing.Size(254, 18)
        Me.OptNaFakturu.TabIndex = 5
        Me.OptNaFakturu.Tag = ""
        Me.OptNaFakturu.Text = "Výdej na daňový doklad"
        '
        'optFaktura
        '
        Me.optFaktura.AutoTranslate = True
        Me.optFaktura.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optFaktura.Location = New System.Drawing.Point(0, 0)
        Me.optFaktura.Name = "optFaktura"
        Me.optFaktura.Size = New System.Drawing.Size(254, 18)
        Me.optFaktura.TabIndex = 10
        Me.optFaktura.Tag = ""
        Me.optFaktura.Text = "Faktura"
        '
        'optParagon
        '
        Me.optParagon.AutoTranslate = True
        Me.optParagon.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optParagon.Location = New System.Drawing.Point(0, 21)
        Me.optParagon.Name = "optParagon"
        Me.optParagon.Size = New System.Drawing.Size(254, 18)
        Me.optParagon.TabIndex = 11
        Me.optParagon.Tag = ""
        Me.optParagon.Text = "Paragon"
        '
        'Synaptic_Kontakty_Fakturace
        '
        pnlDoklad.Location = New System.Drawing.Point(21, 29)
        pnlDoklad.Name = "pnlDoklad"
        pnlDoklad.Size = New System.Drawing.Size(254, 39)
        pnlDoklad.TabIndex = 10
        pnlDoklad.Controls.Add(Me.optParagon)
        pnlDoklad.Controls.Add(Me.optFaktura)
        Me.Controls.Add(pnlDoklad)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.nm_Dny)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.OptNaDodaciList)
        Me.Controls.Add(Me.OptNaFakturu)
        Me.Name = "Synaptic_Kontakty_Fakturace"
        Me.Size = New System.Drawing.Size(302, 157)
        CType(Me.nm_Dny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
