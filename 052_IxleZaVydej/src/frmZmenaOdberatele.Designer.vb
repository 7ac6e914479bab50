<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZmenaOdberatele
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkUpdateTransport = New Ixleza.Controls.IStandardCheckBox
        Me.chkUpdateDeliveries = New Ixleza.Controls.IStandardCheckBox
        Me.chkUpdatePrices = New Ixleza.Controls.IStandardCheckBox
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkUpdateTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUpdateDeliveries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUpdatePrices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 308)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(562, 44)
        Me.Panel6.TabIndex = 2
        '
        'UltraLabel7
        '
        Appearance12.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance12
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(562, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(479, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:576#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = My.Resources.Resources.Save_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(401, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:575#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkUpdateTransport)
        Me.Panel1.Controls.Add(Me.chkUpdateDeliveries)
        Me.Panel1.Controls.Add(Me.chkUpdatePrices)
        Me.Panel1.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5, 10, 10, 5)
        Me.Panel1.Size = New System.Drawing.Size(562, 308)
        Me.Panel1.TabIndex = 1
        '
        'chkUpdateTransport
        '
        Me.chkUpdateTransport.AutoTranslate = True
        Me.chkUpdateTransport.Checked = True
        Me.chkUpdateTransport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateTransport.Location = New System.Drawing.Point(99, 259)
        Me.chkUpdateTransport.Name = "chkUpdateTransport"
        Me.chkUpdateTransport.Size = New System.Drawing.Size(450, 20)
        Me.chkUpdateTransport.TabIndex = 4
        Me.chkUpdateTransport.Text = "Aktualizovat dopravu"
        '
        'chkUpdateDeliveries
        '
        Me.chkUpdateDeliveries.AutoTranslate = True
        Me.chkUpdateDeliveries.Checked = True
        Me.chkUpdateDeliveries.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateDeliveries.Location = New System.Drawing.Point(99, 233)
        Me.chkUpdateDeliveries.Name = "chkUpdateDeliveries"
        Me.chkUpdateDeliveries.Size = New System.Drawing.Size(450, 20)
        Me.chkUpdateDeliveries.TabIndex = 3
        Me.chkUpdateDeliveries.Text = "Aktualizovat prodejní i vystavené výdejky"
        '
        'chkUpdatePrices
        '
        Me.chkUpdatePrices.AutoTranslate = True
        Me.chkUpdatePrices.Location = New System.Drawing.Point(99, 207)
        Me.chkUpdatePrices.Name = "chkUpdatePrices"
        Me.chkUpdatePrices.Size = New System.Drawing.Size(450, 20)
        Me.chkUpdatePrices.TabIndex = 2
        Me.chkUpdatePrices.Text = "Aktualizovat prodejní ceny podle nového zákazníka"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(5, 10)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(547, 293)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = True
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = True
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = True
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'frmZmenaOdberatele
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(562, 352)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "frmZmenaOdberatele"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Změna odběratele"
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkUpdateTransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUpdateDeliveries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUpdatePrices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents chkUpdatePrices As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkUpdateDeliveries As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkUpdateTransport As Ixleza.Controls.IStandardCheckBox
End Class
