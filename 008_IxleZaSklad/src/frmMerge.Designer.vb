<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMerge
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
        Me.Polozka_Produkt1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.Polozka_Produkt2 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnVazby = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkUcto = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Polozka_Produkt1
        '
        Me.Polozka_Produkt1.BackColor = System.Drawing.Color.Transparent
        Me.Polozka_Produkt1.GetPodprodukt = False
        Me.Polozka_Produkt1.HledatProdukty = False
        Me.Polozka_Produkt1.IDDodavatel = -1
        Me.Polozka_Produkt1.IDPodprodukt = -1
        Me.Polozka_Produkt1.IDSklad = -1
        Me.Polozka_Produkt1.IDSkupina = -1
        Me.Polozka_Produkt1.isReadOnly = False
        Me.Polozka_Produkt1.Location = New System.Drawing.Point(23, 34)
        Me.Polozka_Produkt1.Name = "Polozka_Produkt1"
        Me.Polozka_Produkt1.ProductLabel = "Číslo skupiny :"
        Me.Polozka_Produkt1.Size = New System.Drawing.Size(620, 22)
        Me.Polozka_Produkt1.TabIndex = 0
        Me.Polozka_Produkt1.ViewAddButton = True
        Me.Polozka_Produkt1.ViewClearButton = True
        Me.Polozka_Produkt1.ViewEditButton = True
        Me.Polozka_Produkt1.ViewFindButton = True
        '
        'Polozka_Produkt2
        '
        Me.Polozka_Produkt2.BackColor = System.Drawing.Color.Transparent
        Me.Polozka_Produkt2.GetPodprodukt = False
        Me.Polozka_Produkt2.HledatProdukty = False
        Me.Polozka_Produkt2.IDDodavatel = -1
        Me.Polozka_Produkt2.IDPodprodukt = -1
        Me.Polozka_Produkt2.IDSklad = -1
        Me.Polozka_Produkt2.IDSkupina = -1
        Me.Polozka_Produkt2.isReadOnly = False
        Me.Polozka_Produkt2.Location = New System.Drawing.Point(23, 62)
        Me.Polozka_Produkt2.Name = "Polozka_Produkt2"
        Me.Polozka_Produkt2.ProductLabel = "Číslo skupiny :"
        Me.Polozka_Produkt2.Size = New System.Drawing.Size(620, 22)
        Me.Polozka_Produkt2.TabIndex = 1
        Me.Polozka_Produkt2.ViewAddButton = True
        Me.Polozka_Produkt2.ViewClearButton = True
        Me.Polozka_Produkt2.ViewEditButton = True
        Me.Polozka_Produkt2.ViewFindButton = True
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.Image = My.Resources.Resources.Info_16
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 55)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel1.Size = New System.Drawing.Size(468, 55)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Tag = "<LS:502#>"
        Me.UltraLabel1.Text = "Touto operací budou sloučeny i všchny skladové karty na všech skladech."
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnVazby)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 314)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(668, 44)
        Me.Panel6.TabIndex = 429
        '
        'btnVazby
        '
        Me.btnVazby.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = My.Resources.Resources.Zastupce
        Me.btnVazby.Appearance = Appearance2
        Me.btnVazby.AutoTranslate = True
        Me.btnVazby.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftMask
        Me.btnVazby.Location = New System.Drawing.Point(406, 11)
        Me.btnVazby.Name = "btnVazby"
        Me.btnVazby.PopupItemKey = "mn_Vazby"
        Me.btnVazby.ShowFocusRect = False
        Me.btnVazby.ShowOutline = False
        Me.btnVazby.Size = New System.Drawing.Size(95, 25)
        Me.btnVazby.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnVazby.TabIndex = 309
        Me.btnVazby.Tag = "<LS:103#>"
        Me.btnVazby.Text = "Vazby"
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(668, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftMask
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(585, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Tag = "<LS:504#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftMask
        Me.BtnPrint.Location = New System.Drawing.Point(507, 11)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 278
        Me.BtnPrint.Tag = "<LS:503#>"
        Me.BtnPrint.Text = "Provést"
        '
        'UltraLabel2
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.Image = My.Resources.Resources.Warning_16
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel2.Size = New System.Drawing.Size(468, 55)
        Me.UltraLabel2.TabIndex = 430
        Me.UltraLabel2.Tag = "<LS:501#>"
        Me.UltraLabel2.Text = "POZOR: Sloučením těchto karet dojde zároveň ke sloučení skladových karet včetně ko" & _
            "mpletní historie jejích pohybů. U těchto karet nemusí souhlasit cena FIFO v časov" & _
            "é posloupnosti."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Location = New System.Drawing.Point(111, 180)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(468, 128)
        Me.Panel1.TabIndex = 431
        '
        'chkUcto
        '
        Me.chkUcto.AutoTranslate = True
        Me.chkUcto.Location = New System.Drawing.Point(111, 90)
        Me.chkUcto.Name = "chkUcto"
        Me.chkUcto.Size = New System.Drawing.Size(468, 24)
        Me.chkUcto.TabIndex = 432
        Me.chkUcto.Tag = "<LS:500#>"
        Me.chkUcto.Text = "Opravit účetní záznamy"
        '
        'frmMerge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 358)
        Me.Controls.Add(Me.chkUcto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Polozka_Produkt2)
        Me.Controls.Add(Me.Polozka_Produkt1)
        Me.Name = "frmMerge"
        Me.Tag = "<LS:499#>"
        Me.Text = "Sloučení karet"
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Polozka_Produkt1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents Polozka_Produkt2 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnVazby As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkUcto As Ixleza.Controls.IStandardCheckBox
End Class
