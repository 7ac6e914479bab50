<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebshopInfo
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents LblPocetNavstev As Ixleza.Controls.ILabel
    Friend WithEvents LblPocetObjednavek As Ixleza.Controls.ILabel
    Friend WithEvents WebshopInfo_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents LblObrat As Ixleza.Controls.ILabel
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents LblPocetZakazniku As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WebshopInfo))
        Me.LblPocetNavstev = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.LblPocetObjednavek = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.LblPocetZakazniku = New Ixleza.Controls.ILabel()
        Me.WebshopInfo_Fill_Panel = New System.Windows.Forms.Panel()
        Me.AxFindBar1 = New Core.AXFindBar()
        Me.AxCaption1 = New Core.AXCaption()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.LblObrat = New Ixleza.Controls.ILabel()
        Me.WebshopInfo_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblPocetNavstev
        '
        Me.LblPocetNavstev.Anchor = CType(System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance7.TextHAlignAsString = "Right"
        Me.LblPocetNavstev.Appearance = Appearance7
        Me.LblPocetNavstev.AutoTranslate = True
        Me.LblPocetNavstev.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblPocetNavstev.Location = New System.Drawing.Point(358, 174)
        Me.LblPocetNavstev.Name = "LblPocetNavstev"
        Me.LblPocetNavstev.Size = New System.Drawing.Size(186, 35)
        Me.LblPocetNavstev.TabIndex = 1
        Me.LblPocetNavstev.Text = "0 000 000,00 kč"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.AutoTranslate = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(346, 35)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Počet návštěv internetového obchodu :"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance
        Me.Label5.AutoTranslate = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(346, 35)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Počet objednávek přes internetový obchod :"
        '
        'LblPocetObjednavek
        '
        Me.LblPocetObjednavek.Anchor = CType(System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance2.TextHAlignAsString = "Right"
        Me.LblPocetObjednavek.Appearance = Appearance2
        Me.LblPocetObjednavek.AutoTranslate = True
        Me.LblPocetObjednavek.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblPocetObjednavek.Location = New System.Drawing.Point(358, 212)
        Me.LblPocetObjednavek.Name = "LblPocetObjednavek"
        Me.LblPocetObjednavek.Size = New System.Drawing.Size(186, 35)
        Me.LblPocetObjednavek.TabIndex = 6
        Me.LblPocetObjednavek.Text = "0 000 000,00 kč"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(647, 432)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 298
        Me.BtnStorno.Text = "Zavřít"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance3
        Me.Label10.AutoTranslate = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(346, 35)
        Me.Label10.TabIndex = 305
        Me.Label10.Text = "Počet zákazníků internetového obchodu :"
        '
        'LblPocetZakazniku
        '
        Me.LblPocetZakazniku.Anchor = CType(System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance4.TextHAlignAsString = "Right"
        Me.LblPocetZakazniku.Appearance = Appearance4
        Me.LblPocetZakazniku.AutoTranslate = True
        Me.LblPocetZakazniku.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblPocetZakazniku.Location = New System.Drawing.Point(358, 136)
        Me.LblPocetZakazniku.Name = "LblPocetZakazniku"
        Me.LblPocetZakazniku.Size = New System.Drawing.Size(186, 35)
        Me.LblPocetZakazniku.TabIndex = 304
        Me.LblPocetZakazniku.Text = "0 000 000,00 kč"
        '
        'WebshopInfo_Fill_Panel
        '
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.AxFindBar1)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.AxCaption1)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.Label10)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.LblPocetZakazniku)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.Label7)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.LblObrat)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.Label5)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.LblPocetObjednavek)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.Label2)
        Me.WebshopInfo_Fill_Panel.Controls.Add(Me.LblPocetNavstev)
        Me.WebshopInfo_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.WebshopInfo_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebshopInfo_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.WebshopInfo_Fill_Panel.Name = "WebshopInfo_Fill_Panel"
        Me.WebshopInfo_Fill_Panel.Size = New System.Drawing.Size(741, 466)
        Me.WebshopInfo_Fill_Panel.TabIndex = 0
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = True
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = True
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0R
        Me.AxFindBar1.FilterValueTo = 0R
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Hledat"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = False
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = True
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 60)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(741, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 307
        Me.AxFindBar1.TOPValue = CType(5000, Core.AXFindBar.TopSelectEnum)
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 6
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2008
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Statistika internetového obchodu"
        Me.AxCaption1.Description = "Tato statistika poskytuje stručný přehled o obchodech, realizovaných přes inter" & _
    "netový obchod."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Eshop.My.Resources.Resources.webshop_48
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(741, 60)
        Me.AxCaption1.TabIndex = 306
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance5
        Me.Label7.AutoTranslate = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 250)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(346, 35)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Celkový obrat :"
        '
        'LblObrat
        '
        Me.LblObrat.Anchor = CType(System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance6.TextHAlignAsString = "Right"
        Me.LblObrat.Appearance = Appearance6
        Me.LblObrat.AutoTranslate = True
        Me.LblObrat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblObrat.Location = New System.Drawing.Point(358, 250)
        Me.LblObrat.Name = "LblObrat"
        Me.LblObrat.Size = New System.Drawing.Size(186, 35)
        Me.LblObrat.TabIndex = 8
        Me.LblObrat.Text = "0 000 000,00 kč"
        '
        'WebshopInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(741, 466)
        Me.Controls.Add(Me.WebshopInfo_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "WebshopInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistika návštěv internetového obchodu"
        Me.WebshopInfo_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
