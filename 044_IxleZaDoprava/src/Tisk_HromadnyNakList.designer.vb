<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_HromadnyNakList
    Inherits Ixleza.Controls.IForm

    'Prepsani metody Dispose aby se provedlo Uvolneni seznamu komponent
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyzadovano navrhari formularu systemu Windows
    Private components As System.ComponentModel.IContainer


    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Tisk_Dobropis_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_HromadnyNakList))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Tisk_Dobropis_Fill_Panel = New System.Windows.Forms.Panel()
        Me.chkUsePrintServer = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl1.SuspendLayout
        CType(Me.CboDokument,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.nm_Kopie,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboTiskarna,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UltraTabControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabControl1.SuspendLayout
        Me.Tisk_Dobropis_Fill_Panel.SuspendLayout
        CType(Me.chkUsePrintServer,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BtnSeting)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDokument)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Kopie)
        Me.UltraTabPageControl1.Controls.Add(Me.CboTiskarna)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(416, 52)
        '
        'BtnSeting
        '
        Me.BtnSeting.Location = New System.Drawing.Point(346, 4)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = false
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 334
        Me.BtnSeting.Tag = "<LS:104#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'Label1
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance6
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:103#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance7
        Me.Label3.Location = New System.Drawing.Point(300, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:105#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(86, 4)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(258, 19)
        Me.CboDokument.TabIndex = 251
        '
        'Label2
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance14
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:102#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AutoSize = false
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(346, 26)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(86, 26)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(210, 19)
        Me.CboTiskarna.TabIndex = 250
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or  System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(350, 131)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = false
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:110#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or  System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"),Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnTisk.Appearance = Appearance1
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(256, 131)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = false
        Me.BtnTisk.Size = New System.Drawing.Size(88, 28)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:108#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(420, 78)
        Me.UltraTabControl1.TabIndex = 334
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Možnosti"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(416, 52)
        '
        'Tisk_Dobropis_Fill_Panel
        '
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.chkUsePrintServer)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_Dobropis_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_Dobropis_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Dobropis_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Dobropis_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Tisk_Dobropis_Fill_Panel.Name = "Tisk_Dobropis_Fill_Panel"
        Me.Tisk_Dobropis_Fill_Panel.Size = New System.Drawing.Size(446, 168)
        Me.Tisk_Dobropis_Fill_Panel.TabIndex = 0
        '
        'chkUsePrintServer
        '
        Me.chkUsePrintServer.Location = New System.Drawing.Point(10, 93)
        Me.chkUsePrintServer.Name = "chkUsePrintServer"
        Me.chkUsePrintServer.Size = New System.Drawing.Size(417, 20)
        Me.chkUsePrintServer.TabIndex = 335
        Me.chkUsePrintServer.Text = "Tisknout tento dokument přes NetCom Server"
        '
        'Tisk_HromadnyNakList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(446, 168)
        Me.Controls.Add(Me.Tisk_Dobropis_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "Tisk_HromadnyNakList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Hromadný tisk nákladových listů"
        Me.UltraTabPageControl1.ResumeLayout(false)
        Me.UltraTabPageControl1.PerformLayout
        CType(Me.CboDokument,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.nm_Kopie,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboTiskarna,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraTabControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabControl1.ResumeLayout(false)
        Me.Tisk_Dobropis_Fill_Panel.ResumeLayout(false)
        CType(Me.chkUsePrintServer,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents chkUsePrintServer As Ixleza.Controls.IStandardCheckBox
End Class
