<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupplierStat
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
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CtlSupplierOrderStat1 As ctlSupplierOrderStat
    Friend WithEvents CtlSupplierReclamationStat1 As ctlSupplierReclamationStat

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ActiveTabAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ClientAreaAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SelectedTabAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TabHeaderAreaAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlSupplierOrderStat1 = New IxleZa.Statistiky.ctlSupplierOrderStat()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlSupplierReclamationStat1 = New IxleZa.Statistiky.ctlSupplierReclamationStat()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CtlSupplierOrderStat1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1091, 543)
        '
        'CtlSupplierOrderStat1
        '
        Me.CtlSupplierOrderStat1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSupplierOrderStat1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSupplierOrderStat1.Name = "CtlSupplierOrderStat1"
        Me.CtlSupplierOrderStat1.Size = New System.Drawing.Size(1091, 543)
        Me.CtlSupplierOrderStat1.TabIndex = 0
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlSupplierReclamationStat1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 40)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(985, 513)
        '
        'CtlSupplierReclamationStat1
        '
        Me.CtlSupplierReclamationStat1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSupplierReclamationStat1.iIDDodavatel = -1
        Me.CtlSupplierReclamationStat1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSupplierReclamationStat1.Name = "CtlSupplierReclamationStat1"
        Me.CtlSupplierReclamationStat1.Size = New System.Drawing.Size(985, 513)
        Me.CtlSupplierReclamationStat1.TabIndex = 0
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(1091, 543)
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        ActiveTabAppearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        ActiveTabAppearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        ActiveTabAppearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        ActiveTabAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        ActiveTabAppearance1.BorderColor = System.Drawing.Color.Transparent
        ActiveTabAppearance1.FontData.BoldAsString = "False"
        Me.tbPhones_Customer.ActiveTabAppearance = ActiveTabAppearance1
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Appearance1
        Me.tbPhones_Customer.AutoTranslate = True
        ClientAreaAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ClientAreaAppearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.ClientAreaAppearance = ClientAreaAppearance1
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        SelectedTabAppearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        SelectedTabAppearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        SelectedTabAppearance1.ForeColor = System.Drawing.Color.White
        Me.tbPhones_Customer.SelectedTabAppearance = SelectedTabAppearance1
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(987, 554)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005Toolbox
        TabHeaderAreaAppearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = TabHeaderAreaAppearance1
        Me.tbPhones_Customer.TabIndex = 454
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        UltraTab3.Key = "Reklamace"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Reklamace"
        UltraTab2.Key = "Spolehlivost"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Spolehlivost dodávek"
        UltraTab4.TabPage = Me.UltraTabSharedControlsPage4
        UltraTab4.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab2, UltraTab4})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(985, 513)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Hodnocení dodavatele"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Statistiky.My.Resources.Resources.chart
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(997, 42)
        Me.ICaptionEditForm1.TabIndex = 455
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(997, 564)
        Me.Panel1.TabIndex = 456
        '
        'frmSupplierStat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(997, 606)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmSupplierStat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hodnocení dodavatele"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
