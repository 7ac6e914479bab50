<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenceItem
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.DTTo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.DTFrom = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.DTInvoiceTo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.DTInvoiceFrom = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtLicence = New Ixleza.Controls.ITextEditor()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.Synaptic_Vydej_Sluzba1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba()
        Me.CtlLicencePrice1 = New ctlLicencePrice()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTInvoiceTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTInvoiceFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.txtLicence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance26
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(25, 162)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(131, 20)
        Me.UltraLabel2.TabIndex = 10005
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Poznámka:"
        '
        'TxtPoznamka
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance1
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(160, 162)
        Me.TxtPoznamka.MaxLength = 100
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(359, 38)
        Me.TxtPoznamka.TabIndex = 10004
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DTTo
        '
        Me.DTTo.DateTime = New Date(2016, 4, 28, 0, 0, 0, 0)
        Me.DTTo.Location = New System.Drawing.Point(317, 13)
        Me.DTTo.Name = "DTTo"
        Me.DTTo.NullText = "(bez omezení)"
        Me.DTTo.Size = New System.Drawing.Size(91, 21)
        Me.DTTo.TabIndex = 10010
        Me.DTTo.Value = New Date(2016, 4, 28, 0, 0, 0, 0)
        '
        'DTFrom
        '
        Me.DTFrom.DateTime = New Date(2016, 4, 28, 0, 0, 0, 0)
        Me.DTFrom.Location = New System.Drawing.Point(160, 13)
        Me.DTFrom.Name = "DTFrom"
        Me.DTFrom.Size = New System.Drawing.Size(91, 21)
        Me.DTFrom.TabIndex = 10009
        Me.DTFrom.Value = New Date(2016, 4, 28, 0, 0, 0, 0)
        '
        'ILabel2
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance7
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Location = New System.Drawing.Point(39, 13)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(117, 21)
        Me.ILabel2.TabIndex = 10007
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Platnost od:"
        '
        'ILabel3
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance27
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Location = New System.Drawing.Point(276, 13)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(35, 21)
        Me.ILabel3.TabIndex = 10008
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "do:"
        '
        'DTInvoiceTo
        '
        Me.DTInvoiceTo.DateTime = New Date(2016, 4, 28, 0, 0, 0, 0)
        Me.DTInvoiceTo.Location = New System.Drawing.Point(317, 40)
        Me.DTInvoiceTo.Name = "DTInvoiceTo"
        Me.DTInvoiceTo.NullText = "(bez omezení)"
        Me.DTInvoiceTo.Size = New System.Drawing.Size(91, 21)
        Me.DTInvoiceTo.TabIndex = 10014
        Me.DTInvoiceTo.Value = New Date(2016, 4, 28, 0, 0, 0, 0)
        '
        'DTInvoiceFrom
        '
        Me.DTInvoiceFrom.DateTime = New Date(2016, 4, 28, 0, 0, 0, 0)
        Me.DTInvoiceFrom.Location = New System.Drawing.Point(160, 40)
        Me.DTInvoiceFrom.Name = "DTInvoiceFrom"
        Me.DTInvoiceFrom.Size = New System.Drawing.Size(91, 21)
        Me.DTInvoiceFrom.TabIndex = 10013
        Me.DTInvoiceFrom.Value = New Date(2016, 4, 28, 0, 0, 0, 0)
        '
        'ILabel1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(39, 40)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(117, 21)
        Me.ILabel1.TabIndex = 10011
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Fakturovat od:"
        '
        'ILabel4
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance33
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Location = New System.Drawing.Point(276, 40)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(35, 21)
        Me.ILabel4.TabIndex = 10012
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "do:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DTInvoiceTo)
        Me.Panel1.Controls.Add(Me.DTInvoiceFrom)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.ILabel4)
        Me.Panel1.Controls.Add(Me.DTTo)
        Me.Panel1.Controls.Add(Me.DTFrom)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.ILabel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 310)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(653, 104)
        Me.Panel1.TabIndex = 10015
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Synaptic_Vydej_Sluzba1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(653, 69)
        Me.Panel2.TabIndex = 10016
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtLicence)
        Me.Panel3.Controls.Add(Me.ILabel5)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.TxtPoznamka)
        Me.Panel3.Controls.Add(Me.CtlLicencePrice1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 71)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(653, 237)
        Me.Panel3.TabIndex = 10017
        '
        'txtLicence
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.Image = My.Resources.Resources.Licence_16
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance10.TextHAlignAsString = "Center"
        Me.txtLicence.Appearance = Appearance10
        Me.txtLicence.AutoTranslate = True
        Me.txtLicence.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtLicence.Location = New System.Drawing.Point(160, 203)
        Me.txtLicence.MaxLength = 100
        Me.txtLicence.Name = "txtLicence"
        Me.txtLicence.ReadOnly = True
        Me.txtLicence.Size = New System.Drawing.Size(359, 20)
        Me.txtLicence.TabIndex = 10008
        Me.txtLicence.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel5
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance46
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel5.Location = New System.Drawing.Point(25, 203)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel5.Size = New System.Drawing.Size(131, 20)
        Me.ILabel5.TabIndex = 10007
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "Licence GUID:"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 69)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(653, 2)
        Me.MenuSplitterH1.TabIndex = 10018
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH2.Location = New System.Drawing.Point(0, 308)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(653, 2)
        Me.MenuSplitterH2.TabIndex = 10019
        '
        'Synaptic_Vydej_Sluzba1
        '
        Me.Synaptic_Vydej_Sluzba1.IDPartner = -1
        Me.Synaptic_Vydej_Sluzba1.IDSluzba = -1
        Me.Synaptic_Vydej_Sluzba1.isReadOnly = False
        Me.Synaptic_Vydej_Sluzba1.Location = New System.Drawing.Point(72, 25)
        Me.Synaptic_Vydej_Sluzba1.Name = "Synaptic_Vydej_Sluzba1"
        Me.Synaptic_Vydej_Sluzba1.p_VypocetCeny = Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba.TypCeny.MC
        Me.Synaptic_Vydej_Sluzba1.Size = New System.Drawing.Size(569, 22)
        Me.Synaptic_Vydej_Sluzba1.TabIndex = 10003
        Me.Synaptic_Vydej_Sluzba1.Tag = 0
        Me.Synaptic_Vydej_Sluzba1.ViewClearButton = True
        Me.Synaptic_Vydej_Sluzba1.ViewEditButton = True
        Me.Synaptic_Vydej_Sluzba1.ViewFindButton = True
        '
        'CtlLicencePrice1
        '
        Me.CtlLicencePrice1.AllowNegative = True
        Me.CtlLicencePrice1.CenaMO = 0R
        Me.CtlLicencePrice1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlLicencePrice1.IDMena = -1
        Me.CtlLicencePrice1.IDMenaCizi = -1
        Me.CtlLicencePrice1.Location = New System.Drawing.Point(0, 0)
        Me.CtlLicencePrice1.Mnozstvi = 1.0R
        Me.CtlLicencePrice1.Name = "CtlLicencePrice1"
        Me.CtlLicencePrice1.Size = New System.Drawing.Size(653, 162)
        Me.CtlLicencePrice1.Sleva_Procenta = 0R
        Me.CtlLicencePrice1.TabIndex = 10006
        '
        'frmLicenceItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 458)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuSplitterH2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmLicenceItem"
        Me.Text = "Licence"
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
        Me.Controls.SetChildIndex(Me.Panel3, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH2, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTInvoiceTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTInvoiceFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.txtLicence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Synaptic_Vydej_Sluzba1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba
    Friend WithEvents CtlLicencePrice1 As ctlLicencePrice
    Friend WithEvents DTTo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DTFrom As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents DTInvoiceTo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DTInvoiceFrom As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents txtLicence As Ixleza.Controls.ITextEditor
    Public WithEvents ILabel5 As Ixleza.Controls.ILabel
End Class
