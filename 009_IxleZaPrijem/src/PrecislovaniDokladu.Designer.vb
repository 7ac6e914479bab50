<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrecislovaniDokladu
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents ChkDodaciListy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkZalohy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nm_DodaciListy As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_Zalohy As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_Danove As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ChkDanove As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkReset As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents PrecislovaniDokladu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CboTypData As Infragistics.Win.UltraWinEditors.UltraComboEditor

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ChkDodaciListy = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkZalohy = New Ixleza.Controls.IStandardCheckBox()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nm_DodaciListy = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nm_Zalohy = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Danove = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.ChkDanove = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.ChkReset = New Ixleza.Controls.IStandardCheckBox()
        Me.CboTypData = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.PrecislovaniDokladu_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.nm_DodaciListy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Zalohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Danove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrecislovaniDokladu_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChkDodaciListy
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.ChkDodaciListy.Appearance = Appearance1
        Me.ChkDodaciListy.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDodaciListy.Location = New System.Drawing.Point(10, 6)
        Me.ChkDodaciListy.Name = "ChkDodaciListy"
        Me.ChkDodaciListy.Size = New System.Drawing.Size(242, 20)
        Me.ChkDodaciListy.TabIndex = 0
        Me.ChkDodaciListy.Tag = "<LS:32#>"
        Me.ChkDodaciListy.Text = "Přečíslovat přijaté dodací listy"
        '
        'ChkZalohy
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.ChkZalohy.Appearance = Appearance2
        Me.ChkZalohy.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkZalohy.Location = New System.Drawing.Point(10, 30)
        Me.ChkZalohy.Name = "ChkZalohy"
        Me.ChkZalohy.Size = New System.Drawing.Size(242, 20)
        Me.ChkZalohy.TabIndex = 1
        Me.ChkZalohy.Tag = "<LS:33#>"
        Me.ChkZalohy.Text = "Přečíslovat přijaté zálohové faktury"
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.Location = New System.Drawing.Point(254, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "<LS:36#>"
        Me.Label1.Text = "Rok :"
        '
        'nm_DodaciListy
        '
        Me.nm_DodaciListy.FormatString = "###0"
        Me.nm_DodaciListy.Location = New System.Drawing.Point(300, 6)
        Me.nm_DodaciListy.MaskInput = "nnnn"
        Me.nm_DodaciListy.MaxValue = 2500
        Me.nm_DodaciListy.MinValue = 1950
        Me.nm_DodaciListy.Name = "nm_DodaciListy"
        Me.nm_DodaciListy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_DodaciListy.Size = New System.Drawing.Size(66, 21)
        Me.nm_DodaciListy.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nm_DodaciListy.TabIndex = 3
        '
        'nm_Zalohy
        '
        Me.nm_Zalohy.FormatString = "###0"
        Me.nm_Zalohy.Location = New System.Drawing.Point(300, 30)
        Me.nm_Zalohy.MaskInput = "nnnn"
        Me.nm_Zalohy.MaxValue = 2500
        Me.nm_Zalohy.MinValue = 1950
        Me.nm_Zalohy.Name = "nm_Zalohy"
        Me.nm_Zalohy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Zalohy.Size = New System.Drawing.Size(66, 21)
        Me.nm_Zalohy.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nm_Zalohy.TabIndex = 5
        '
        'Label2
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance4
        Me.Label2.Location = New System.Drawing.Point(254, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "<LS:37#>"
        Me.Label2.Text = "Rok :"
        '
        'nm_Danove
        '
        Me.nm_Danove.FormatString = "###0"
        Me.nm_Danove.Location = New System.Drawing.Point(300, 52)
        Me.nm_Danove.MaskInput = "nnnn"
        Me.nm_Danove.MaxValue = 2500
        Me.nm_Danove.MinValue = 1500
        Me.nm_Danove.Name = "nm_Danove"
        Me.nm_Danove.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Danove.Size = New System.Drawing.Size(66, 21)
        Me.nm_Danove.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nm_Danove.TabIndex = 8
        '
        'Label3
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance5
        Me.Label3.Location = New System.Drawing.Point(254, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Tag = "<LS:38#>"
        Me.Label3.Text = "Rok :"
        '
        'ChkDanove
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.ChkDanove.Appearance = Appearance6
        Me.ChkDanove.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDanove.Location = New System.Drawing.Point(10, 52)
        Me.ChkDanove.Name = "ChkDanove"
        Me.ChkDanove.Size = New System.Drawing.Size(242, 20)
        Me.ChkDanove.TabIndex = 6
        Me.ChkDanove.Tag = "<LS:34#>"
        Me.ChkDanove.Text = "Přečíslovat přijaté daňové doklady"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.Location = New System.Drawing.Point(462, 137)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 290
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(380, 137)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 289
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Start"
        '
        'ChkReset
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.ChkReset.Appearance = Appearance7
        Me.ChkReset.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkReset.Location = New System.Drawing.Point(10, 74)
        Me.ChkReset.Name = "ChkReset"
        Me.ChkReset.Size = New System.Drawing.Size(242, 20)
        Me.ChkReset.TabIndex = 291
        Me.ChkReset.Tag = "<LS:35#>"
        Me.ChkReset.Text = "Začít číslem 1 (reset číselné řady)"
        '
        'CboTypData
        '
        Me.CboTypData.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.CboTypData.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaToolbarButton
        Me.CboTypData.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypData.Location = New System.Drawing.Point(368, 54)
        Me.CboTypData.Name = "CboTypData"
        Me.CboTypData.Size = New System.Drawing.Size(168, 19)
        Me.CboTypData.TabIndex = 308
        '
        'PrecislovaniDokladu_Fill_Panel
        '
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.CboTypData)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.ChkReset)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.nm_Danove)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.Label3)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.ChkDanove)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.nm_Zalohy)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.Label2)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.nm_DodaciListy)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.Label1)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.ChkZalohy)
        Me.PrecislovaniDokladu_Fill_Panel.Controls.Add(Me.ChkDodaciListy)
        Me.PrecislovaniDokladu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrecislovaniDokladu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrecislovaniDokladu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.PrecislovaniDokladu_Fill_Panel.Name = "PrecislovaniDokladu_Fill_Panel"
        Me.PrecislovaniDokladu_Fill_Panel.Size = New System.Drawing.Size(554, 175)
        Me.PrecislovaniDokladu_Fill_Panel.TabIndex = 0
        '
        'PrecislovaniDokladu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(554, 175)
        Me.Controls.Add(Me.PrecislovaniDokladu_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "PrecislovaniDokladu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:31#>"
        Me.Text = "Přečíslování přijatých dokladů"
        CType(Me.nm_DodaciListy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Zalohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Danove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrecislovaniDokladu_Fill_Panel.ResumeLayout(False)
        Me.PrecislovaniDokladu_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
