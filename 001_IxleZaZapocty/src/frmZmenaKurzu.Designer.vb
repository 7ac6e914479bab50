<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZmenaKurzu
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblZakaznikPreferuje = New Ixleza.Controls.ILabel()
        Me.lblKurzPuvodni = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nm_Kurz2 = New Ixleza.Controls.INumericEditor()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        CType(Me.nm_Kurz2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblZakaznikPreferuje
        '
        Appearance6.BackColor = System.Drawing.Color.LemonChiffon
        Appearance6.BorderColor = System.Drawing.Color.Gold
        Appearance6.Image = My.Resources.Resources.Info_32__2_
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblZakaznikPreferuje.Appearance = Appearance6
        Me.lblZakaznikPreferuje.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lblZakaznikPreferuje.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblZakaznikPreferuje.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblZakaznikPreferuje.Location = New System.Drawing.Point(5, 5)
        Me.lblZakaznikPreferuje.Name = "lblZakaznikPreferuje"
        Me.lblZakaznikPreferuje.Padding = New System.Drawing.Size(5, 0)
        Me.lblZakaznikPreferuje.Size = New System.Drawing.Size(348, 69)
        Me.lblZakaznikPreferuje.TabIndex = 10008
        Me.lblZakaznikPreferuje.Text = "Po změně kurzu bude ponechána celková částka zápočtu v cizí měně (měně platby zák" & _
    "azníka) a novým kurzem bude přepočtena celková částka v základní měně."
        '
        'lblKurzPuvodni
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKurzPuvodni.Appearance = Appearance3
        Me.lblKurzPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKurzPuvodni.Location = New System.Drawing.Point(157, 124)
        Me.lblKurzPuvodni.Name = "lblKurzPuvodni"
        Me.lblKurzPuvodni.Size = New System.Drawing.Size(77, 19)
        Me.lblKurzPuvodni.TabIndex = 10007
        Me.lblKurzPuvodni.Tag = ""
        Me.lblKurzPuvodni.Text = "0.0"
        '
        'UltraLabel2
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(43, 124)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(109, 19)
        Me.UltraLabel2.TabIndex = 10006
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Původní kurz:"
        '
        'nm_Kurz2
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.TextHAlignAsString = "Right"
        Me.nm_Kurz2.Appearance = Appearance4
        Me.nm_Kurz2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.nm_Kurz2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXP
        Me.nm_Kurz2.FormatString = "#0.0000"
        Me.nm_Kurz2.Location = New System.Drawing.Point(157, 149)
        Me.nm_Kurz2.MaskInput = "nnn.nnnn"
        Me.nm_Kurz2.Name = "nm_Kurz2"
        Me.nm_Kurz2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz2.Size = New System.Drawing.Size(77, 19)
        Me.nm_Kurz2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kurz2.TabIndex = 0
        Me.nm_Kurz2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label33.Appearance = Appearance2
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(44, 149)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(108, 19)
        Me.Label33.TabIndex = 10004
        Me.Label33.Tag = ""
        Me.Label33.Text = "Nový kurz:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblMena2)
        Me.Panel1.Controls.Add(Me.lblMena1)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.lblZakaznikPreferuje)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.lblKurzPuvodni)
        Me.Panel1.Controls.Add(Me.nm_Kurz2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(358, 219)
        Me.Panel1.TabIndex = 0
        '
        'lblMena1
        '
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.FontData.SizeInPoints = 8.0!
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance7
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Location = New System.Drawing.Point(240, 149)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(51, 19)
        Me.lblMena1.TabIndex = 10009
        Me.lblMena1.Tag = ""
        Me.lblMena1.Text = "CZZ"
        '
        'lblMena2
        '
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.SizeInPoints = 8.0!
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance5
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Location = New System.Drawing.Point(240, 124)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(51, 19)
        Me.lblMena2.TabIndex = 10010
        Me.lblMena2.Tag = ""
        Me.lblMena2.Text = "CZZ"
        '
        'frmZmenaKurzu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 263)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmZmenaKurzu"
        Me.OnKeyPressEnter = Ixleza.Controls.NForm.KeyPressActions_Enter.CLOSE
        Me.Text = "Změna kurzu"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        CType(Me.nm_Kurz2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblZakaznikPreferuje As Ixleza.Controls.ILabel
    Friend WithEvents lblKurzPuvodni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz2 As Ixleza.Controls.INumericEditor
    Friend WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
End Class
