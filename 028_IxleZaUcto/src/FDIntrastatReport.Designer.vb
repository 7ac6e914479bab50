<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDIntrastatReport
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTypHlaseni = New Ixleza.Controls.ILabel()
        Me.lblOdeslano = New Ixleza.Controls.ILabel()
        Me.lblSestaveno = New Ixleza.Controls.ILabel()
        Me.lblObdobi = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.CtlIntrastatReportItems1 = New IxleZa.Ucto.ctlIntrastatReportItems()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Intrastat - hlášení"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.euro_currency_sign
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(867, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblTypHlaseni)
        Me.Panel1.Controls.Add(Me.lblOdeslano)
        Me.Panel1.Controls.Add(Me.lblSestaveno)
        Me.Panel1.Controls.Add(Me.lblObdobi)
        Me.Panel1.Controls.Add(Me.ILabel4)
        Me.Panel1.Controls.Add(Me.ILabel3)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(867, 115)
        Me.Panel1.TabIndex = 10004
        '
        'lblTypHlaseni
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTypHlaseni.Appearance = Appearance1
        Me.lblTypHlaseni.AutoTranslate = False
        Me.lblTypHlaseni.Location = New System.Drawing.Point(185, 80)
        Me.lblTypHlaseni.Name = "lblTypHlaseni"
        Me.lblTypHlaseni.Size = New System.Drawing.Size(266, 20)
        Me.lblTypHlaseni.TabIndex = 7
        Me.lblTypHlaseni.Text = "00.0000"
        '
        'lblOdeslano
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblOdeslano.Appearance = Appearance7
        Me.lblOdeslano.AutoTranslate = False
        Me.lblOdeslano.Location = New System.Drawing.Point(185, 57)
        Me.lblOdeslano.Name = "lblOdeslano"
        Me.lblOdeslano.Size = New System.Drawing.Size(266, 20)
        Me.lblOdeslano.TabIndex = 6
        Me.lblOdeslano.Text = "00.0000"
        '
        'lblSestaveno
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSestaveno.Appearance = Appearance8
        Me.lblSestaveno.AutoTranslate = False
        Me.lblSestaveno.Location = New System.Drawing.Point(185, 34)
        Me.lblSestaveno.Name = "lblSestaveno"
        Me.lblSestaveno.Size = New System.Drawing.Size(266, 20)
        Me.lblSestaveno.TabIndex = 5
        Me.lblSestaveno.Text = "00.0000"
        '
        'lblObdobi
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblObdobi.Appearance = Appearance4
        Me.lblObdobi.AutoTranslate = False
        Me.lblObdobi.Location = New System.Drawing.Point(185, 11)
        Me.lblObdobi.Name = "lblObdobi"
        Me.lblObdobi.Size = New System.Drawing.Size(266, 20)
        Me.lblObdobi.TabIndex = 4
        Me.lblObdobi.Text = "00.0000"
        '
        'ILabel4
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance5
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(12, 80)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(167, 20)
        Me.ILabel4.TabIndex = 3
        Me.ILabel4.Text = "Typ hlášení:"
        '
        'ILabel3
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance6
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(12, 57)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(167, 20)
        Me.ILabel3.TabIndex = 2
        Me.ILabel3.Text = "Odesláno:"
        '
        'ILabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(12, 34)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(167, 20)
        Me.ILabel2.TabIndex = 1
        Me.ILabel2.Text = "Sestaveno:"
        '
        'ILabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(12, 11)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(167, 20)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "Období hlášení:"
        '
        'CtlIntrastatReportItems1
        '
        Me.CtlIntrastatReportItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlIntrastatReportItems1.Location = New System.Drawing.Point(0, 157)
        Me.CtlIntrastatReportItems1.Name = "CtlIntrastatReportItems1"
        Me.CtlIntrastatReportItems1.Size = New System.Drawing.Size(867, 337)
        Me.CtlIntrastatReportItems1.TabIndex = 10005
        '
        'FDIntrastatReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 538)
        Me.Controls.Add(Me.CtlIntrastatReportItems1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.ExportButtonVisible = True
        Me.Name = "FDIntrastatReport"
        Me.Text = "Intrastat - hlášení"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.CtlIntrastatReportItems1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CtlIntrastatReportItems1 As IxleZa.Ucto.ctlIntrastatReportItems
    Friend WithEvents lblTypHlaseni As Ixleza.Controls.ILabel
    Friend WithEvents lblOdeslano As Ixleza.Controls.ILabel
    Friend WithEvents lblSestaveno As Ixleza.Controls.ILabel
    Friend WithEvents lblObdobi As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
End Class
