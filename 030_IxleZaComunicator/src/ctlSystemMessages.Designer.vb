<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSystemMessages
    Inherits Ixleza.Controls.IMDIDockableControl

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("White", 143674454)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Black", 143674455)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Gray", 143674456)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GrayLight", 143674457)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueDark", 143674458)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Blue", 143674459)
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueLight", 143674460)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedDark", 143674461)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Red", 143674462)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedCrimson", 143674463)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedLight", 143674464)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Green", 143674465)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GreenLight", 143674466)
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowDark", 143674467)
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Yelow", 143674468)
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowLight", 143674469)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 143674470)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 143674471)
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Odeslal")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zprava")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ikona")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Link")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IsReaded")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReadAll")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Konverzace", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblsptring")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IsReaded")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Možnosti")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyClipboard")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IsReaded")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReadAll")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Konverzace", "")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReadAll")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblsptring")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Konverzace", "")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyClipboard")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnGrid = New System.Windows.Forms.Panel
        Me.pnGrid_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.lblMessageSent = New Ixleza.Controls.ILabel
        Me.IxleZaGrid1 = New Core.IxleZaGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pnMessages = New System.Windows.Forms.Panel
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.TxtMessage = New Ixleza.Controls.ITextEditor()
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CboUzivatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSend = New Ixleza.Controls.IStandardButton
        Me._pnGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._pnGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.pnGrid.SuspendLayout()
        Me.pnGrid_Fill_Panel.ClientArea.SuspendLayout()
        Me.pnGrid_Fill_Panel.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMessages.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.TxtMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnGrid
        '
        Me.pnGrid.Controls.Add(Me.pnGrid_Fill_Panel)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Left)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Right)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Bottom)
        Me.pnGrid.Controls.Add(Me._pnGrid_Toolbars_Dock_Area_Top)
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 33)
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.Size = New System.Drawing.Size(418, 411)
        Me.pnGrid.TabIndex = 1
        '
        'pnGrid_Fill_Panel
        '
        '
        'pnGrid_Fill_Panel.ClientArea
        '
        Me.pnGrid_Fill_Panel.ClientArea.Controls.Add(Me.lblMessageSent)
        Me.pnGrid_Fill_Panel.ClientArea.Controls.Add(Me.IxleZaGrid1)
        Me.pnGrid_Fill_Panel.ClientArea.Controls.Add(Me.Panel3)
        Me.pnGrid_Fill_Panel.ClientArea.Controls.Add(Me.pnMessages)
        Me.pnGrid_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnGrid_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid_Fill_Panel.Location = New System.Drawing.Point(0, 43)
        Me.pnGrid_Fill_Panel.Name = "pnGrid_Fill_Panel"
        Me.pnGrid_Fill_Panel.Size = New System.Drawing.Size(418, 368)
        Me.pnGrid_Fill_Panel.TabIndex = 0
        '
        'lblMessageSent
        '
        Appearance1.BackColor = System.Drawing.Color.LemonChiffon
        Appearance1.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Info_16
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMessageSent.Appearance = Appearance1
        Me.lblMessageSent.AutoTranslate = True
        Me.lblMessageSent.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMessageSent.Location = New System.Drawing.Point(0, 272)
        Me.lblMessageSent.Name = "lblMessageSent"
        Me.lblMessageSent.Padding = New System.Drawing.Size(8, 0)
        Me.lblMessageSent.Size = New System.Drawing.Size(418, 25)
        Me.lblMessageSent.TabIndex = 3
        Me.lblMessageSent.Text = "Zpráva byla odeslána."
        Me.lblMessageSent.Visible = False
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = Nothing
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.IxleZaGrid1, "Možnosti")
        Me.IxleZaGrid1.DefaultPageSize = 30000
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.White
        Appearance6.BackColor = System.Drawing.Color.Black
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BorderColor = System.Drawing.Color.Black
        Appearance7.BackColor = System.Drawing.Color.DarkGray
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.BackColor = System.Drawing.Color.Silver
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance9.BackColor = System.Drawing.Color.DarkBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.DarkBlue
        Appearance10.BackColor = System.Drawing.Color.RoyalBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance11.BackColor = System.Drawing.Color.Cyan
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.BorderColor = System.Drawing.Color.Cyan
        Appearance13.BackColor = System.Drawing.Color.DarkRed
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BorderColor = System.Drawing.Color.DarkRed
        Appearance14.BackColor = System.Drawing.Color.Red
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.Red
        Appearance15.BackColor = System.Drawing.Color.Crimson
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BorderColor = System.Drawing.Color.Crimson
        Appearance16.BackColor = System.Drawing.Color.IndianRed
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BorderColor = System.Drawing.Color.IndianRed
        Appearance17.BackColor = System.Drawing.Color.LimeGreen
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance17.BorderColor = System.Drawing.Color.LimeGreen
        Appearance18.BackColor = System.Drawing.Color.SpringGreen
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance18.BorderColor = System.Drawing.Color.SpringGreen
        Appearance19.BackColor = System.Drawing.Color.Goldenrod
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance19.BorderColor = System.Drawing.Color.Goldenrod
        Appearance20.BackColor = System.Drawing.Color.Gold
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance20.BorderColor = System.Drawing.Color.Gold
        Appearance21.BackColor = System.Drawing.Color.Khaki
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance21.BorderColor = System.Drawing.Color.Khaki
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance5)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance6)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance8)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance9)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance10)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance11)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance13)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance14)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance15)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance16)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance17)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance18)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance19)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance20)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance21)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance22)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance24)
        UltraGridBand1.ColHeaderLines = 2
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn7.Header.Appearance = Appearance25
        UltraGridColumn7.Header.VisiblePosition = 0
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(145, 0)
        UltraGridColumn7.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 1
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance26.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn8.Header.Appearance = Appearance26
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(250, 0)
        UltraGridColumn8.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 1
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance27.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn9.Header.Appearance = Appearance27
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(36, 0)
        UltraGridColumn9.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 40)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance28.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn10.Header.Appearance = Appearance28
        UltraGridColumn10.Header.VisiblePosition = 3
        UltraGridColumn10.Hidden = True
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(50, 0)
        UltraGridColumn10.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 1
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn11.Header.Appearance = Appearance29
        UltraGridColumn11.Header.VisiblePosition = 4
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn11.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(105, 0)
        UltraGridColumn11.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        UltraGridBand1.IndentationGroupByRow = 25
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.IxleZaGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.IxleZaGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonStyle = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseInsensitive
        Me.IxleZaGrid1.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.IxleZaGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.IxleZaGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance30.ForeColor = System.Drawing.Color.White
        Appearance30.TextHAlignAsString = "Right"
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance30
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.IxleZaGrid1.DisplayLayout.Override.NullText = ""
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.AppearancesOnly
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectorWidth = 5
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.IxleZaGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryDisplayArea = CType(((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows) _
            Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterAppearance = Appearance31
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterSpacingAfter = 0
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterSpacingBefore = 0
        Appearance32.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance32.BorderColor = System.Drawing.Color.LightGray
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryValueAppearance = Appearance32
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.IxleZaGrid1.DisplayLayout.UseFixedHeaders = True
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = False
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné zprávy"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Dots
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = 1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = 0
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = True
        Me.IxleZaGrid1.RowIndicatorFieldData = "IDRowIndicator"
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(418, 297)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 297)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(418, 1)
        Me.Panel3.TabIndex = 2
        '
        'pnMessages
        '
        Me.pnMessages.Controls.Add(Me.UltraPanel1)
        Me.pnMessages.Controls.Add(Me.Panel2)
        Me.pnMessages.Controls.Add(Me.btnSend)
        Me.pnMessages.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnMessages.Location = New System.Drawing.Point(0, 298)
        Me.pnMessages.Name = "pnMessages"
        Me.pnMessages.Padding = New System.Windows.Forms.Padding(5)
        Me.pnMessages.Size = New System.Drawing.Size(418, 70)
        Me.pnMessages.TabIndex = 1
        '
        'UltraPanel1
        '
        Appearance33.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraPanel1.Appearance = Appearance33
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.TxtMessage)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.CboUzivatel)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(5, 5)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(321, 60)
        Me.UltraPanel1.TabIndex = 2
        '
        'TxtMessage
        '
        Me.TxtMessage.AlwaysInEditMode = True
        Me.TxtMessage.AutoTranslate = True
        Me.TxtMessage.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMessage.Location = New System.Drawing.Point(0, 23)
        Me.TxtMessage.Multiline = True
        Me.TxtMessage.Name = "TxtMessage"
        Me.TxtMessage.NullText = "Sem napište text zprávy..."
        Appearance34.FontData.BoldAsString = "False"
        Appearance34.FontData.SizeInPoints = 10.0!
        Appearance34.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtMessage.NullTextAppearance = Appearance34
        Me.TxtMessage.Size = New System.Drawing.Size(317, 33)
        Me.TxtMessage.TabIndex = 0
        Me.TxtMessage.UseAppStyling = False
        Me.TxtMessage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(317, 1)
        Me.Panel4.TabIndex = 3
        '
        'CboUzivatel
        '
        Appearance35.Image = Global.IxleZa.Comunicator.My.Resources.Resources.User_16
        Me.CboUzivatel.Appearance = Appearance35
        Me.CboUzivatel.AutoSize = False
        Me.CboUzivatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance36.BackColor = System.Drawing.Color.White
        Me.CboUzivatel.ButtonAppearance = Appearance36
        Me.CboUzivatel.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CboUzivatel.Dock = System.Windows.Forms.DockStyle.Top
        Me.CboUzivatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboUzivatel.Location = New System.Drawing.Point(0, 0)
        Me.CboUzivatel.MaxDropDownItems = 16
        Me.CboUzivatel.Name = "CboUzivatel"
        Me.CboUzivatel.NullText = "Zvolte příjemce zprávy..."
        Me.CboUzivatel.Size = New System.Drawing.Size(317, 22)
        Me.CboUzivatel.TabIndex = 1
        Me.CboUzivatel.TabStop = False
        Me.CboUzivatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(326, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(5, 60)
        Me.Panel2.TabIndex = 3
        '
        'btnSend
        '
        Appearance37.Image = Global.IxleZa.Comunicator.My.Resources.Resources.msg_32_send
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.btnSend.Appearance = Appearance37
        Me.btnSend.AutoTranslate = True
        Me.btnSend.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSend.Enabled = False
        Me.btnSend.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSend.Location = New System.Drawing.Point(331, 5)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(82, 60)
        Me.btnSend.TabIndex = 1
        Me.btnSend.TabStop = False
        Me.btnSend.Text = "Odeslat"
        '
        '_pnGrid_Toolbars_Dock_Area_Left
        '
        Me._pnGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 43)
        Me._pnGrid_Toolbars_Dock_Area_Left.Name = "_pnGrid_Toolbars_Dock_Area_Left"
        Me._pnGrid_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 368)
        Me._pnGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnGrid
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        StateButtonTool1.InstanceProps.IsFirstInGroup = True
        StateButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, StateButtonTool1, StateButtonTool2, LabelTool1, ButtonTool3})
        UltraToolbar1.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance12.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Refresh_32__2_
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance12
        Appearance23.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Refresh_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool4.SharedPropsInternal.Caption = "Aktualizovat"
        Appearance38.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Clock_White1
        StateButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance38
        Appearance39.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Clock_White
        StateButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        StateButtonTool3.SharedPropsInternal.Caption = "Archív"
        StateButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance40.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Email_Read_Orange
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance40
        Appearance41.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Email_Read_Orange1
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool5.SharedPropsInternal.Caption = "Označit jako přečtené"
        PopupMenuTool1.SharedPropsInternal.Caption = "Možnosti"
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        StateButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, StateButtonTool4, StateButtonTool5, ButtonTool9})
        Appearance42.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Email_Read_Orange_Progress_Green
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance42
        Appearance43.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Email_Read_Orange_Progress_Green1
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool10.SharedPropsInternal.Caption = "Označit vše jako přečtené"
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance2.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Email_Send_to_Many_White
        StateButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        Appearance3.Image = Global.IxleZa.Comunicator.My.Resources.Resources.msg_16_group
        StateButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        StateButtonTool6.SharedPropsInternal.Caption = "Konverzace"
        StateButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance4.Image = Global.IxleZa.Comunicator.My.Resources.Resources.Copy
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool11.SharedPropsInternal.Caption = "Kopírovat do schránky"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, StateButtonTool3, ButtonTool5, PopupMenuTool1, ButtonTool10, LabelTool2, StateButtonTool6, ButtonTool11})
        '
        '_pnGrid_Toolbars_Dock_Area_Right
        '
        Me._pnGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(418, 43)
        Me._pnGrid_Toolbars_Dock_Area_Right.Name = "_pnGrid_Toolbars_Dock_Area_Right"
        Me._pnGrid_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 368)
        Me._pnGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnGrid_Toolbars_Dock_Area_Bottom
        '
        Me._pnGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 411)
        Me._pnGrid_Toolbars_Dock_Area_Bottom.Name = "_pnGrid_Toolbars_Dock_Area_Bottom"
        Me._pnGrid_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(418, 0)
        Me._pnGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnGrid_Toolbars_Dock_Area_Top
        '
        Me._pnGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnGrid_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnGrid_Toolbars_Dock_Area_Top.Name = "_pnGrid_Toolbars_Dock_Area_Top"
        Me._pnGrid_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(418, 43)
        Me._pnGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ILabel1
        '
        Appearance44.BackColor = System.Drawing.Color.Gray
        Appearance44.BackColor2 = System.Drawing.Color.DimGray
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.SizeInPoints = 12.0!
        Appearance44.ForeColor = System.Drawing.Color.White
        Appearance44.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance44
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(418, 33)
        Me.ILabel1.TabIndex = 2
        Me.ILabel1.Text = "Systémové zprávy "
        '
        'ctlSystemMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnGrid)
        Me.Controls.Add(Me.ILabel1)
        Me.Name = "ctlSystemMessages"
        Me.Size = New System.Drawing.Size(418, 444)
        Me.TextCaption = "COM - Zprávy"
        Me.pnGrid.ResumeLayout(False)
        Me.pnGrid_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.pnGrid_Fill_Panel.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMessages.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.TxtMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents pnGrid As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents pnMessages As System.Windows.Forms.Panel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents TxtMessage As Ixleza.Controls.ITextEditor
    Friend WithEvents btnSend As Ixleza.Controls.IStandardButton
    Friend WithEvents CboUzivatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblMessageSent As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pnGrid_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnGrid_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
End Class
