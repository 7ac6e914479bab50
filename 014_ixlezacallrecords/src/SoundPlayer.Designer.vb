<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoundPlayer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoundPlayer))
        Me.SoundPlayer_Fill_Panel = New System.Windows.Forms.Panel()
        Me.gbSaving = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnEnd = New Ixleza.Controls.IStandardButton()
        Me._Panel3_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.lblDelka = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.lblAktualniPrubeh = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.lblPartnerNazev = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblJmenoSouboru = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.SoundPlayer_Fill_Panel.SuspendLayout()
        Me.gbSaving.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SoundPlayer_Fill_Panel
        '
        Me.SoundPlayer_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.gbSaving)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.IxlezaCaption1)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.lblDelka)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.Label5)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.lblAktualniPrubeh)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.Label3)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.txtPoznamka)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.lblPartnerNazev)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.Label2)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.lblJmenoSouboru)
        Me.SoundPlayer_Fill_Panel.Controls.Add(Me.Label1)
        Me.SoundPlayer_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SoundPlayer_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SoundPlayer_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.SoundPlayer_Fill_Panel.Name = "SoundPlayer_Fill_Panel"
        Me.SoundPlayer_Fill_Panel.Size = New System.Drawing.Size(650, 479)
        Me.InboxControlStyler1.SetStyleSettings(Me.SoundPlayer_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.SoundPlayer_Fill_Panel.TabIndex = 0
        '
        'gbSaving
        '
        Me.gbSaving.BackColor = System.Drawing.Color.Transparent
        Me.gbSaving.Controls.Add(Me.Panel3)
        Me.gbSaving.Controls.Add(Me.BtnEnd)
        Me.gbSaving.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Left)
        Me.gbSaving.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Right)
        Me.gbSaving.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Top)
        Me.gbSaving.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Bottom)
        Me.gbSaving.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbSaving.Location = New System.Drawing.Point(0, 429)
        Me.gbSaving.Name = "gbSaving"
        Me.gbSaving.Size = New System.Drawing.Size(650, 50)
        Me.InboxControlStyler1.SetStyleSettings(Me.gbSaving, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.gbSaving.TabIndex = 22
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(650, 1)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 408
        '
        'BtnEnd
        '
        Me.BtnEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnEnd.AutoTranslate = True
        Me.BtnEnd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnEnd.Location = New System.Drawing.Point(564, 13)
        Me.BtnEnd.Name = "BtnEnd"
        Me.BtnEnd.ShowOutline = False
        Me.BtnEnd.Size = New System.Drawing.Size(72, 25)
        Me.BtnEnd.TabIndex = 362
        Me.BtnEnd.Tag = ""
        Me.BtnEnd.Text = "Konec"
        '
        '_Panel3_Toolbars_Dock_Area_Left
        '
        Me._Panel3_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel3_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Black
        Me._Panel3_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_Left.Name = "_Panel3_Toolbars_Dock_Area_Left"
        Me._Panel3_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 50)
        '
        '_Panel3_Toolbars_Dock_Area_Right
        '
        Me._Panel3_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel3_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Black
        Me._Panel3_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(650, 0)
        Me._Panel3_Toolbars_Dock_Area_Right.Name = "_Panel3_Toolbars_Dock_Area_Right"
        Me._Panel3_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 50)
        '
        '_Panel3_Toolbars_Dock_Area_Top
        '
        Me._Panel3_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel3_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel3_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.Black
        Me._Panel3_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_Top.Name = "_Panel3_Toolbars_Dock_Area_Top"
        Me._Panel3_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(650, 0)
        '
        '_Panel3_Toolbars_Dock_Area_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel3_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Black
        Me._Panel3_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 50)
        Me._Panel3_Toolbars_Dock_Area_Bottom.Name = "_Panel3_Toolbars_Dock_Area_Bottom"
        Me._Panel3_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(650, 0)
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Přehrávání telefonních záznamů"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 1, 18, 11, 36, 12, 379)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 1, 18, 11, 36, 12, 379)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.GridFilter
        Me.IxlezaCaption1.Description = ""
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Creative_player_128_green
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(650, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Mesic
        Me.IxlezaCaption1.TabIndex = 21
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Value5_000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'lblDelka
        '
        Me.lblDelka.AutoSize = True
        Me.lblDelka.BackColor = System.Drawing.Color.Transparent
        Me.lblDelka.Location = New System.Drawing.Point(124, 100)
        Me.lblDelka.Name = "lblDelka"
        Me.lblDelka.Size = New System.Drawing.Size(45, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.lblDelka, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.lblDelka.TabIndex = 20
        Me.lblDelka.Text = "lblDelka"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(9, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label5.TabIndex = 19
        Me.Label5.Tag = ""
        Me.Label5.Text = "Délka záznamu :"
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(12, 228)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(628, 171)
        Me.InboxControlStyler1.SetStyleSettings(Me.AxWindowsMediaPlayer1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.AxWindowsMediaPlayer1.TabIndex = 18
        '
        'lblAktualniPrubeh
        '
        Me.lblAktualniPrubeh.BackColor = System.Drawing.Color.Transparent
        Me.lblAktualniPrubeh.Location = New System.Drawing.Point(6, 356)
        Me.lblAktualniPrubeh.Name = "lblAktualniPrubeh"
        Me.lblAktualniPrubeh.Size = New System.Drawing.Size(630, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.lblAktualniPrubeh, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.lblAktualniPrubeh.TabIndex = 17
        Me.lblAktualniPrubeh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(9, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label3.TabIndex = 16
        Me.Label3.Tag = "<LS:5#>"
        Me.Label3.Text = "Poznámka :"
        '
        'txtPoznamka
        '
        Me.txtPoznamka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.Location = New System.Drawing.Point(12, 158)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(630, 62)
        Me.txtPoznamka.TabIndex = 15
        '
        'lblPartnerNazev
        '
        Me.lblPartnerNazev.AutoSize = True
        Me.lblPartnerNazev.BackColor = System.Drawing.Color.Transparent
        Me.lblPartnerNazev.Location = New System.Drawing.Point(124, 56)
        Me.lblPartnerNazev.Name = "lblPartnerNazev"
        Me.lblPartnerNazev.Size = New System.Drawing.Size(61, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.lblPartnerNazev, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.lblPartnerNazev.TabIndex = 13
        Me.lblPartnerNazev.Text = "lblZakaznik"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(9, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label2.TabIndex = 12
        Me.Label2.Tag = "<LS:2#>"
        Me.Label2.Text = "Partner :"
        '
        'lblJmenoSouboru
        '
        Me.lblJmenoSouboru.AutoSize = True
        Me.lblJmenoSouboru.BackColor = System.Drawing.Color.Transparent
        Me.lblJmenoSouboru.Location = New System.Drawing.Point(124, 76)
        Me.lblJmenoSouboru.Name = "lblJmenoSouboru"
        Me.lblJmenoSouboru.Size = New System.Drawing.Size(88, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.lblJmenoSouboru, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.lblJmenoSouboru.TabIndex = 6
        Me.lblJmenoSouboru.Text = "lblJmenoSouboru"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(9, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label1.TabIndex = 3
        Me.Label1.Tag = "<LS:3#>"
        Me.Label1.Text = "Jméno souboru :"
        '
        'SoundPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 479)
        Me.Controls.Add(Me.SoundPlayer_Fill_Panel)
        Me.Name = "SoundPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:1#>"
        Me.Text = "Přehrávač záznamů"
        Me.SoundPlayer_Fill_Panel.ResumeLayout(False)
        Me.SoundPlayer_Fill_Panel.PerformLayout()
        Me.gbSaving.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SoundPlayer_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblJmenoSouboru As System.Windows.Forms.Label
    Friend WithEvents lblPartnerNazev As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents lblAktualniPrubeh As System.Windows.Forms.Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents lblDelka As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents gbSaving As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnEnd As Ixleza.Controls.IStandardButton
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
