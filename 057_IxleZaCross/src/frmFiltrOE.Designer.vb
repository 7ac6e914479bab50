<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltrOE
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.chkArchived = New Ixleza.Controls.IStandardCheckBox()
        Me.chkCodeOE = New Ixleza.Controls.IStandardCheckBox()
        Me.TxtCodeFromOE = New Ixleza.Controls.ITextEditor()
        Me.txtCodeToOE = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.chkFilterEnabled = New Ixleza.Controls.IStandardCheckBox()
        Me.optArchivedHide = New Ixleza.Controls.IStandardOption()
        Me.optArchivedShow = New Ixleza.Controls.IStandardOption()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkKartySeZustatkem = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optNenulovyStavHide = New Ixleza.Controls.IStandardOption()
        Me.optNenulovyStavView = New Ixleza.Controls.IStandardOption()
        Me.txtZnackaSkupina = New Ixleza.Controls.ITextEditor()
        Me.chkZnackaSkupina = New Ixleza.Controls.IStandardCheckBox()
        Me.txtZnackaOE = New Ixleza.Controls.ITextEditor()
        Me.chkZnackaOE = New Ixleza.Controls.IStandardCheckBox()
        Me.AxCaption1 = New Core.AXCaption()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.txtCodeToGroup = New Ixleza.Controls.ITextEditor()
        Me.TxtCodeFromGroup = New Ixleza.Controls.ITextEditor()
        Me.chkCodeSkupina = New Ixleza.Controls.IStandardCheckBox()
        Me.chkTecDocID = New Ixleza.Controls.IStandardCheckBox()
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCodeOE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodeFromOE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeToOE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtZnackaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZnackaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnackaOE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZnackaOE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeToGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodeFromGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCodeSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTecDocID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkArchived
        '
        Me.chkArchived.Location = New System.Drawing.Point(31, 216)
        Me.chkArchived.Name = "chkArchived"
        Me.chkArchived.Size = New System.Drawing.Size(161, 22)
        Me.chkArchived.TabIndex = 3
        Me.chkArchived.Tag = ""
        Me.chkArchived.Text = "Archivované karty"
        '
        'chkCodeOE
        '
        Me.chkCodeOE.Location = New System.Drawing.Point(31, 151)
        Me.chkCodeOE.Name = "chkCodeOE"
        Me.chkCodeOE.Size = New System.Drawing.Size(161, 22)
        Me.chkCodeOE.TabIndex = 10
        Me.chkCodeOE.Tag = ""
        Me.chkCodeOE.Text = "Karty od kódu OE"
        '
        'TxtCodeFromOE
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtCodeFromOE.Appearance = Appearance1
        Me.TxtCodeFromOE.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCodeFromOE.Location = New System.Drawing.Point(198, 154)
        Me.TxtCodeFromOE.Name = "TxtCodeFromOE"
        Me.TxtCodeFromOE.Size = New System.Drawing.Size(127, 19)
        Me.TxtCodeFromOE.TabIndex = 11
        Me.TxtCodeFromOE.Tag = ""
        '
        'txtCodeToOE
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.txtCodeToOE.Appearance = Appearance2
        Me.txtCodeToOE.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCodeToOE.Location = New System.Drawing.Point(389, 154)
        Me.txtCodeToOE.Name = "txtCodeToOE"
        Me.txtCodeToOE.Size = New System.Drawing.Size(127, 19)
        Me.txtCodeToOE.TabIndex = 12
        Me.txtCodeToOE.Tag = ""
        '
        'Label9
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance3
        Me.Label9.Location = New System.Drawing.Point(331, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 19)
        Me.Label9.TabIndex = 273
        Me.Label9.Tag = ""
        Me.Label9.Text = "do :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 324)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(532, 44)
        Me.Panel6.TabIndex = 427
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(532, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.Location = New System.Drawing.Point(372, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Tag = "<LS:323#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(450, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 273
        Me.BtnStorno.Tag = "<LS:324#>"
        Me.BtnStorno.Text = "Storno"
        '
        'chkFilterEnabled
        '
        Me.chkFilterEnabled.Location = New System.Drawing.Point(12, 81)
        Me.chkFilterEnabled.Name = "chkFilterEnabled"
        Me.chkFilterEnabled.Size = New System.Drawing.Size(517, 22)
        Me.chkFilterEnabled.TabIndex = 428
        Me.chkFilterEnabled.Tag = ""
        Me.chkFilterEnabled.Text = "Zapnout filtr výběru"
        '
        'optArchivedHide
        '
        Me.optArchivedHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedHide.Location = New System.Drawing.Point(190, 0)
        Me.optArchivedHide.Name = "optArchivedHide"
        Me.optArchivedHide.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedHide.TabIndex = 430
        Me.optArchivedHide.Tag = "<LS:301#>"
        Me.optArchivedHide.Text = "Nezobrazovat"
        Me.optArchivedHide.UseVisualStyleBackColor = True
        '
        'optArchivedShow
        '
        Me.optArchivedShow.Checked = True
        Me.optArchivedShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedShow.Location = New System.Drawing.Point(0, 0)
        Me.optArchivedShow.Name = "optArchivedShow"
        Me.optArchivedShow.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedShow.TabIndex = 429
        Me.optArchivedShow.TabStop = True
        Me.optArchivedShow.Tag = "<LS:299#>"
        Me.optArchivedShow.Text = "Zobrazit"
        Me.optArchivedShow.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optArchivedHide)
        Me.Panel2.Controls.Add(Me.optArchivedShow)
        Me.Panel2.Location = New System.Drawing.Point(198, 216)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(318, 24)
        Me.Panel2.TabIndex = 434
        Me.Panel2.Tag = ""
        '
        'chkKartySeZustatkem
        '
        Me.chkKartySeZustatkem.Location = New System.Drawing.Point(31, 195)
        Me.chkKartySeZustatkem.Name = "chkKartySeZustatkem"
        Me.chkKartySeZustatkem.Size = New System.Drawing.Size(161, 22)
        Me.chkKartySeZustatkem.TabIndex = 454
        Me.chkKartySeZustatkem.Tag = ""
        Me.chkKartySeZustatkem.Text = "Karty s nulovým stavem"
        Me.chkKartySeZustatkem.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optNenulovyStavHide)
        Me.Panel1.Controls.Add(Me.optNenulovyStavView)
        Me.Panel1.Location = New System.Drawing.Point(198, 195)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 24)
        Me.Panel1.TabIndex = 455
        Me.Panel1.Tag = ""
        Me.Panel1.Visible = False
        '
        'optNenulovyStavHide
        '
        Me.optNenulovyStavHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNenulovyStavHide.Location = New System.Drawing.Point(190, 0)
        Me.optNenulovyStavHide.Name = "optNenulovyStavHide"
        Me.optNenulovyStavHide.Size = New System.Drawing.Size(129, 24)
        Me.optNenulovyStavHide.TabIndex = 430
        Me.optNenulovyStavHide.Tag = "<LS:322#>"
        Me.optNenulovyStavHide.Text = "Nezobrazovat"
        Me.optNenulovyStavHide.UseVisualStyleBackColor = True
        '
        'optNenulovyStavView
        '
        Me.optNenulovyStavView.Checked = True
        Me.optNenulovyStavView.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNenulovyStavView.Location = New System.Drawing.Point(0, 0)
        Me.optNenulovyStavView.Name = "optNenulovyStavView"
        Me.optNenulovyStavView.Size = New System.Drawing.Size(190, 24)
        Me.optNenulovyStavView.TabIndex = 429
        Me.optNenulovyStavView.TabStop = True
        Me.optNenulovyStavView.Tag = "<LS:321#>"
        Me.optNenulovyStavView.Text = "Zobrazit"
        Me.optNenulovyStavView.UseVisualStyleBackColor = True
        '
        'txtZnackaSkupina
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.txtZnackaSkupina.Appearance = Appearance5
        Me.txtZnackaSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnackaSkupina.Location = New System.Drawing.Point(198, 133)
        Me.txtZnackaSkupina.Name = "txtZnackaSkupina"
        Me.txtZnackaSkupina.Size = New System.Drawing.Size(318, 19)
        Me.txtZnackaSkupina.TabIndex = 459
        Me.txtZnackaSkupina.Tag = ""
        '
        'chkZnackaSkupina
        '
        Me.chkZnackaSkupina.Location = New System.Drawing.Point(31, 130)
        Me.chkZnackaSkupina.Name = "chkZnackaSkupina"
        Me.chkZnackaSkupina.Size = New System.Drawing.Size(161, 22)
        Me.chkZnackaSkupina.TabIndex = 458
        Me.chkZnackaSkupina.Tag = ""
        Me.chkZnackaSkupina.Text = "Výrobce/značka skupiny"
        '
        'txtZnackaOE
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.txtZnackaOE.Appearance = Appearance6
        Me.txtZnackaOE.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnackaOE.Location = New System.Drawing.Point(198, 112)
        Me.txtZnackaOE.Name = "txtZnackaOE"
        Me.txtZnackaOE.Size = New System.Drawing.Size(318, 19)
        Me.txtZnackaOE.TabIndex = 461
        Me.txtZnackaOE.Tag = ""
        '
        'chkZnackaOE
        '
        Me.chkZnackaOE.Location = New System.Drawing.Point(31, 109)
        Me.chkZnackaOE.Name = "chkZnackaOE"
        Me.chkZnackaOE.Size = New System.Drawing.Size(161, 22)
        Me.chkZnackaOE.TabIndex = 460
        Me.chkZnackaOE.Tag = ""
        Me.chkZnackaOE.Text = "Výrobce/značka OE"
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Filtr výběru"
        Me.AxCaption1.Description = "Filtr výběru umožňuje omezit zobrazení dat dle definovaných krutériíí."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Filter_Active
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(532, 60)
        Me.AxCaption1.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.Location = New System.Drawing.Point(331, 175)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel1.TabIndex = 470
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "do :"
        '
        'txtCodeToGroup
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.txtCodeToGroup.Appearance = Appearance8
        Me.txtCodeToGroup.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCodeToGroup.Location = New System.Drawing.Point(389, 175)
        Me.txtCodeToGroup.Name = "txtCodeToGroup"
        Me.txtCodeToGroup.Size = New System.Drawing.Size(127, 19)
        Me.txtCodeToGroup.TabIndex = 469
        Me.txtCodeToGroup.Tag = ""
        '
        'TxtCodeFromGroup
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.TxtCodeFromGroup.Appearance = Appearance9
        Me.TxtCodeFromGroup.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCodeFromGroup.Location = New System.Drawing.Point(198, 175)
        Me.TxtCodeFromGroup.Name = "TxtCodeFromGroup"
        Me.TxtCodeFromGroup.Size = New System.Drawing.Size(127, 19)
        Me.TxtCodeFromGroup.TabIndex = 468
        Me.TxtCodeFromGroup.Tag = ""
        '
        'chkCodeSkupina
        '
        Me.chkCodeSkupina.Location = New System.Drawing.Point(31, 172)
        Me.chkCodeSkupina.Name = "chkCodeSkupina"
        Me.chkCodeSkupina.Size = New System.Drawing.Size(161, 22)
        Me.chkCodeSkupina.TabIndex = 467
        Me.chkCodeSkupina.Tag = ""
        Me.chkCodeSkupina.Text = "Karty od kódu skupiny"
        '
        'chkTecDocID
        '
        Me.chkTecDocID.Location = New System.Drawing.Point(31, 239)
        Me.chkTecDocID.Name = "chkTecDocID"
        Me.chkTecDocID.Size = New System.Drawing.Size(485, 22)
        Me.chkTecDocID.TabIndex = 471
        Me.chkTecDocID.Tag = ""
        Me.chkTecDocID.Text = "Jen karty s uvedeným TecDocID výrobce"
        '
        'frmFiltrOE
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(532, 368)
        Me.Controls.Add(Me.chkTecDocID)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtCodeToGroup)
        Me.Controls.Add(Me.TxtCodeFromGroup)
        Me.Controls.Add(Me.chkCodeSkupina)
        Me.Controls.Add(Me.txtZnackaOE)
        Me.Controls.Add(Me.chkZnackaOE)
        Me.Controls.Add(Me.txtZnackaSkupina)
        Me.Controls.Add(Me.chkZnackaSkupina)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkKartySeZustatkem)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.chkFilterEnabled)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtCodeToOE)
        Me.Controls.Add(Me.TxtCodeFromOE)
        Me.Controls.Add(Me.chkCodeOE)
        Me.Controls.Add(Me.chkArchived)
        Me.Controls.Add(Me.AxCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFiltrOE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Filtr výběru"
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCodeOE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodeFromOE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeToOE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtZnackaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZnackaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnackaOE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZnackaOE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeToGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodeFromGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCodeSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTecDocID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents chkArchived As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkCodeOE As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtCodeFromOE As Ixleza.Controls.ITextEditor
    Friend WithEvents txtCodeToOE As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents chkFilterEnabled As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optArchivedHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optArchivedShow As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkKartySeZustatkem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optNenulovyStavHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optNenulovyStavView As Ixleza.Controls.IStandardOption
    Friend WithEvents txtZnackaSkupina As Ixleza.Controls.ITextEditor
    Friend WithEvents chkZnackaSkupina As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtZnackaOE As Ixleza.Controls.ITextEditor
    Friend WithEvents chkZnackaOE As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtCodeToGroup As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtCodeFromGroup As Ixleza.Controls.ITextEditor
    Friend WithEvents chkCodeSkupina As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkTecDocID As Ixleza.Controls.IStandardCheckBox
End Class
