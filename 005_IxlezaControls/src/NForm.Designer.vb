<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NForm
    Inherits IForm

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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NForm))
        Me.NFORMButtonPanel = New Ixleza.Controls.IPanelArea()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.NFORMButtonPanelContainer = New System.Windows.Forms.Panel()
        Me.btnSoubory = New Ixleza.Controls.NButton(Me.components)
        Me.btnArchiv = New Ixleza.Controls.NButton(Me.components)
        Me.btnArchivSeparator = New Ixleza.Controls.ILabel()
        Me.btnApprove = New Ixleza.Controls.NButton(Me.components)
        Me.btnApproveSeparator = New Ixleza.Controls.ILabel()
        Me.btnUctovani = New Ixleza.Controls.NButton(Me.components)
        Me.btnUctovaniSeparator = New Ixleza.Controls.ILabel()
        Me.btnUhrady = New Ixleza.Controls.NButton(Me.components)
        Me.btnUhradySeparator = New Ixleza.Controls.ILabel()
        Me.btnExport = New Ixleza.Controls.NButton(Me.components)
        Me.btnExportSeparator = New Ixleza.Controls.ILabel()
        Me.btnPrint = New Ixleza.Controls.NButton(Me.components)
        Me.btnPrintSeparator = New Ixleza.Controls.ILabel()
        Me.btnAccept = New Ixleza.Controls.NButton(Me.components)
        Me.btnOKSeparator = New Ixleza.Controls.ILabel()
        Me.btnCancel = New Ixleza.Controls.NButton(Me.components)
        Me.NFORMButtonPanel.SuspendLayout()
        Me.NFORMButtonPanelContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'NFORMButtonPanel
        '
        Me.NFORMButtonPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NFORMButtonPanel.Controls.Add(Me.Panel4)
        Me.NFORMButtonPanel.Controls.Add(Me.Panel5)
        Me.NFORMButtonPanel.Controls.Add(Me.NFORMButtonPanelContainer)
        Me.NFORMButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NFORMButtonPanel.Location = New System.Drawing.Point(0, 473)
        Me.NFORMButtonPanel.Name = "NFORMButtonPanel"
        Me.NFORMButtonPanel.Size = New System.Drawing.Size(1034, 44)
        Me.NFORMButtonPanel.TabIndex = 10002
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1034, 1)
        Me.Panel4.TabIndex = 5
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1034, 1)
        Me.Panel5.TabIndex = 6
        '
        'NFORMButtonPanelContainer
        '
        Me.NFORMButtonPanelContainer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnSoubory)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnArchiv)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnArchivSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnApprove)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnApproveSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnUctovani)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnUctovaniSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnUhrady)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnUhradySeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnExport)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnExportSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnPrint)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnPrintSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnAccept)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnOKSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnCancel)
        Me.NFORMButtonPanelContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NFORMButtonPanelContainer.Location = New System.Drawing.Point(0, 0)
        Me.NFORMButtonPanelContainer.Name = "NFORMButtonPanelContainer"
        Me.NFORMButtonPanelContainer.Padding = New System.Windows.Forms.Padding(5)
        Me.NFORMButtonPanelContainer.Size = New System.Drawing.Size(1034, 44)
        Me.NFORMButtonPanelContainer.TabIndex = 0
        '
        'btnSoubory
        '
        Me.btnSoubory.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.Image = My.Resources.Resources.attachment_24
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnSoubory.Appearance = Appearance1
        Me.btnSoubory.AutoTranslate = True
        Me.btnSoubory.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnSoubory.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnSoubory.Checked = False
        Me.btnSoubory.Dock = System.Windows.Forms.DockStyle.Left
        Appearance2.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.btnSoubory.HotTrackAppearance = Appearance2
        Me.btnSoubory.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnSoubory.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSoubory.Location = New System.Drawing.Point(5, 5)
        Me.btnSoubory.Name = "btnSoubory"
        Me.btnSoubory.Size = New System.Drawing.Size(90, 34)
        Me.btnSoubory.TabIndex = 39
        Me.btnSoubory.Text = "Soubory"
        Me.btnSoubory.UseAppStyling = False
        Me.btnSoubory.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSoubory.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnSoubory.Visible = False
        '
        'btnArchiv
        '
        Me.btnArchiv.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.Image = My.Resources.Resources.ChronoSyncGray_24
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnArchiv.Appearance = Appearance3
        Me.btnArchiv.AutoTranslate = True
        Me.btnArchiv.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnArchiv.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnArchiv.Checked = False
        Me.btnArchiv.Dock = System.Windows.Forms.DockStyle.Right
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnArchiv.HotTrackAppearance = Appearance4
        Me.btnArchiv.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnArchiv.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnArchiv.Location = New System.Drawing.Point(281, 5)
        Me.btnArchiv.Name = "btnArchiv"
        Me.btnArchiv.Size = New System.Drawing.Size(90, 34)
        Me.btnArchiv.TabIndex = 32
        Me.btnArchiv.Text = "Archivace"
        Me.btnArchiv.UseAppStyling = False
        Me.btnArchiv.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnArchiv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnArchiv.Visible = False
        '
        'btnArchivSeparator
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.btnArchivSeparator.Appearance = Appearance5
        Me.btnArchivSeparator.AutoTranslate = True
        Me.btnArchivSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnArchivSeparator.Location = New System.Drawing.Point(371, 5)
        Me.btnArchivSeparator.Name = "btnArchivSeparator"
        Me.btnArchivSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnArchivSeparator.TabIndex = 34
        Me.btnArchivSeparator.Visible = False
        '
        'btnApprove
        '
        Me.btnApprove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance6.BackColor = System.Drawing.Color.LightGray
        Appearance6.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.Image = My.Resources.Resources.Security_Check
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.btnApprove.Appearance = Appearance6
        Me.btnApprove.AutoTranslate = True
        Me.btnApprove.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnApprove.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnApprove.Checked = False
        Me.btnApprove.Dock = System.Windows.Forms.DockStyle.Right
        Appearance7.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.btnApprove.HotTrackAppearance = Appearance7
        Me.btnApprove.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnApprove.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnApprove.Location = New System.Drawing.Point(375, 5)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(90, 34)
        Me.btnApprove.TabIndex = 31
        Me.btnApprove.Text = "Prověření"
        Me.btnApprove.UseAppStyling = False
        Me.btnApprove.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnApprove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnApprove.Visible = False
        '
        'btnApproveSeparator
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.btnApproveSeparator.Appearance = Appearance8
        Me.btnApproveSeparator.AutoTranslate = True
        Me.btnApproveSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApproveSeparator.Location = New System.Drawing.Point(465, 5)
        Me.btnApproveSeparator.Name = "btnApproveSeparator"
        Me.btnApproveSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnApproveSeparator.TabIndex = 33
        Me.btnApproveSeparator.Visible = False
        '
        'btnUctovani
        '
        Me.btnUctovani.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance20.BackColor = System.Drawing.Color.LightGray
        Appearance20.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance20.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance20.BorderColor = System.Drawing.Color.DarkGray
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.Image = My.Resources.Resources.Book_Dictionary
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.btnUctovani.Appearance = Appearance20
        Me.btnUctovani.AutoTranslate = True
        Me.btnUctovani.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnUctovani.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnUctovani.Checked = False
        Me.btnUctovani.Dock = System.Windows.Forms.DockStyle.Right
        Appearance21.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance21.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.btnUctovani.HotTrackAppearance = Appearance21
        Me.btnUctovani.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnUctovani.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnUctovani.Location = New System.Drawing.Point(469, 5)
        Me.btnUctovani.Name = "btnUctovani"
        Me.btnUctovani.Size = New System.Drawing.Size(90, 34)
        Me.btnUctovani.TabIndex = 37
        Me.btnUctovani.Text = "Účtování"
        Me.btnUctovani.UseAppStyling = False
        Me.btnUctovani.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUctovani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnUctovani.Visible = False
        '
        'btnUctovaniSeparator
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.btnUctovaniSeparator.Appearance = Appearance22
        Me.btnUctovaniSeparator.AutoTranslate = True
        Me.btnUctovaniSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUctovaniSeparator.Location = New System.Drawing.Point(559, 5)
        Me.btnUctovaniSeparator.Name = "btnUctovaniSeparator"
        Me.btnUctovaniSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnUctovaniSeparator.TabIndex = 38
        Me.btnUctovaniSeparator.Visible = False
        '
        'btnUhrady
        '
        Me.btnUhrady.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance9.BackColor = System.Drawing.Color.LightGray
        Appearance9.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.Image = My.Resources.Resources.Certificate
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.btnUhrady.Appearance = Appearance9
        Me.btnUhrady.AutoTranslate = True
        Me.btnUhrady.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnUhrady.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnUhrady.Checked = False
        Me.btnUhrady.Dock = System.Windows.Forms.DockStyle.Right
        Appearance10.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance10.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.btnUhrady.HotTrackAppearance = Appearance10
        Me.btnUhrady.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnUhrady.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnUhrady.Location = New System.Drawing.Point(563, 5)
        Me.btnUhrady.Name = "btnUhrady"
        Me.btnUhrady.Size = New System.Drawing.Size(90, 34)
        Me.btnUhrady.TabIndex = 35
        Me.btnUhrady.Text = "Úhrady"
        Me.btnUhrady.UseAppStyling = False
        Me.btnUhrady.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUhrady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnUhrady.Visible = False
        '
        'btnUhradySeparator
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.btnUhradySeparator.Appearance = Appearance11
        Me.btnUhradySeparator.AutoTranslate = True
        Me.btnUhradySeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUhradySeparator.Location = New System.Drawing.Point(653, 5)
        Me.btnUhradySeparator.Name = "btnUhradySeparator"
        Me.btnUhradySeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnUhradySeparator.TabIndex = 36
        Me.btnUhradySeparator.Visible = False
        '
        'btnExport
        '
        Me.btnExport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance12.BackColor = System.Drawing.Color.LightGray
        Appearance12.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance12.BorderColor = System.Drawing.Color.DarkGray
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.Image = My.Resources.Resources.Export_24
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        Me.btnExport.Appearance = Appearance12
        Me.btnExport.AutoTranslate = True
        Me.btnExport.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnExport.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnExport.Checked = False
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Appearance13.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance13.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.Color.White
        Me.btnExport.HotTrackAppearance = Appearance13
        Me.btnExport.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnExport.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnExport.Location = New System.Drawing.Point(657, 5)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(90, 34)
        Me.btnExport.TabIndex = 29
        Me.btnExport.Text = "Export"
        Me.btnExport.UseAppStyling = False
        Me.btnExport.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnExport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnExport.Visible = False
        '
        'btnExportSeparator
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.btnExportSeparator.Appearance = Appearance14
        Me.btnExportSeparator.AutoTranslate = True
        Me.btnExportSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExportSeparator.Location = New System.Drawing.Point(747, 5)
        Me.btnExportSeparator.Name = "btnExportSeparator"
        Me.btnExportSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnExportSeparator.TabIndex = 30
        Me.btnExportSeparator.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance15.BackColor = System.Drawing.Color.LightGray
        Appearance15.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance15.BorderColor = System.Drawing.Color.DarkGray
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.Image = My.Resources.Resources.printer_24
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.btnPrint.Appearance = Appearance15
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnPrint.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnPrint.Checked = False
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Appearance16.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance16.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.btnPrint.HotTrackAppearance = Appearance16
        Me.btnPrint.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnPrint.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPrint.Location = New System.Drawing.Point(751, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 34)
        Me.btnPrint.TabIndex = 27
        Me.btnPrint.Text = "Tisk"
        Me.btnPrint.UseAppStyling = False
        Me.btnPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnPrint.Visible = False
        '
        'btnPrintSeparator
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintSeparator.Appearance = Appearance17
        Me.btnPrintSeparator.AutoTranslate = True
        Me.btnPrintSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintSeparator.Location = New System.Drawing.Point(841, 5)
        Me.btnPrintSeparator.Name = "btnPrintSeparator"
        Me.btnPrintSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnPrintSeparator.TabIndex = 28
        Me.btnPrintSeparator.Visible = False
        '
        'btnAccept
        '
        Me.btnAccept.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance18.BackColor = System.Drawing.Color.LightGray
        Appearance18.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.btnAccept.Appearance = Appearance18
        Me.btnAccept.AutoTranslate = True
        Me.btnAccept.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnAccept.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnAccept.Checked = False
        Me.btnAccept.Dock = System.Windows.Forms.DockStyle.Right
        Appearance19.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance19.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance19.ForeColor = System.Drawing.Color.White
        Me.btnAccept.HotTrackAppearance = Appearance19
        Me.btnAccept.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnAccept.Location = New System.Drawing.Point(845, 5)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(90, 34)
        Me.btnAccept.TabIndex = 0
        Me.btnAccept.Text = "Uložit (Ctrl+S)"
        Me.btnAccept.UseAppStyling = False
        Me.btnAccept.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnAccept.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOKSeparator
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.btnOKSeparator.Appearance = Appearance23
        Me.btnOKSeparator.AutoTranslate = True
        Me.btnOKSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOKSeparator.Location = New System.Drawing.Point(935, 5)
        Me.btnOKSeparator.Name = "btnOKSeparator"
        Me.btnOKSeparator.Size = New System.Drawing.Size(4, 34)
        Me.btnOKSeparator.TabIndex = 26
        '
        'btnCancel
        '
        Appearance24.BackColor = System.Drawing.Color.LightGray
        Appearance24.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance24.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        Appearance24.FontData.BoldAsString = "False"
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.btnCancel.Appearance = Appearance24
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnCancel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnCancel.Checked = False
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Appearance25.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance25.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.Color.White
        Me.btnCancel.HotTrackAppearance = Appearance25
        Me.btnCancel.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnCancel.Location = New System.Drawing.Point(939, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 34)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Storno"
        Me.btnCancel.UseAppStyling = False
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1034, 517)
        Me.Controls.Add(Me.NFORMButtonPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.NFORMButtonPanel.ResumeLayout(False)
        Me.NFORMButtonPanelContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NFORMButtonPanel As Ixleza.Controls.IPanelArea
    Friend WithEvents NFORMButtonPanelContainer As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Private WithEvents btnAccept As Ixleza.Controls.NButton
    Private WithEvents btnCancel As Ixleza.Controls.NButton
    Private WithEvents btnOKSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnExport As Ixleza.Controls.NButton
    Private WithEvents btnExportSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnPrint As Ixleza.Controls.NButton
    Private WithEvents btnPrintSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnArchiv As Ixleza.Controls.NButton
    Private WithEvents btnApprove As Ixleza.Controls.NButton
    Private WithEvents btnArchivSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnApproveSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnUctovani As Ixleza.Controls.NButton
    Private WithEvents btnUctovaniSeparator As Ixleza.Controls.ILabel
    Private WithEvents btnUhrady As Ixleza.Controls.NButton
    Private WithEvents btnUhradySeparator As Ixleza.Controls.ILabel
    Private WithEvents btnSoubory As Ixleza.Controls.NButton
End Class
