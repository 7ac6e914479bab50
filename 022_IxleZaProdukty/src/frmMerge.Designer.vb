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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMerge))
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.chkUcto = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.Polozka_Produkt2 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.Polozka_Produkt1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.chkLocations = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6.SuspendLayout()
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 242)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(660, 44)
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(660, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(577, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Tag = "<LS:665#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnPrint.Location = New System.Drawing.Point(499, 11)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 278
        Me.BtnPrint.Tag = "<LS:664#>"
        Me.BtnPrint.Text = "Provést"
        '
        'chkUcto
        '
        Me.chkUcto.AutoTranslate = True
        Me.chkUcto.Location = New System.Drawing.Point(111, 118)
        Me.chkUcto.Name = "chkUcto"
        Me.chkUcto.Size = New System.Drawing.Size(253, 21)
        Me.chkUcto.TabIndex = 432
        Me.chkUcto.Tag = "<LS:662#>"
        Me.chkUcto.Text = "Opravit účetní záznamy"
        '
        'UltraLabel3
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.Image = Global.IxleZa.Produkty.My.Resources.Resources.ArrowDown_Blue
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Location = New System.Drawing.Point(113, 11)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel3.Size = New System.Drawing.Size(530, 22)
        Me.UltraLabel3.TabIndex = 433
        Me.UltraLabel3.Tag = "<LS:660#>"
        Me.UltraLabel3.Text = "Tato karta bude zachována v systému"
        '
        'UltraLabel4
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources.ArrowDown_Blue
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel4.Location = New System.Drawing.Point(113, 67)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel4.Size = New System.Drawing.Size(530, 22)
        Me.UltraLabel4.TabIndex = 434
        Me.UltraLabel4.Tag = "<LS:661#>"
        Me.UltraLabel4.Text = "Tato karta odstraněna a její související záznamy sloučeny s kartou výše"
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
        Me.Polozka_Produkt2.Location = New System.Drawing.Point(23, 90)
        Me.Polozka_Produkt2.Name = "Polozka_Produkt2"
        Me.Polozka_Produkt2.ProductLabel = "Číslo skupiny :"
        Me.Polozka_Produkt2.Size = New System.Drawing.Size(620, 22)
        Me.Polozka_Produkt2.TabIndex = 1
        Me.Polozka_Produkt2.ViewAddButton = True
        Me.Polozka_Produkt2.ViewClearButton = True
        Me.Polozka_Produkt2.ViewEditButton = True
        Me.Polozka_Produkt2.ViewFindButton = True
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
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.Image = Global.IxleZa.Produkty.My.Resources.Resources.Warning_32
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Location = New System.Drawing.Point(111, 172)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel2.Size = New System.Drawing.Size(532, 55)
        Me.UltraLabel2.TabIndex = 430
        Me.UltraLabel2.Tag = "<LS:663#>"
        Me.UltraLabel2.Text = resources.GetString("UltraLabel2.Text")
        '
        'chkLocations
        '
        Me.chkLocations.AutoTranslate = True
        Me.chkLocations.Location = New System.Drawing.Point(111, 145)
        Me.chkLocations.Name = "chkLocations"
        Me.chkLocations.Size = New System.Drawing.Size(253, 21)
        Me.chkLocations.TabIndex = 435
        Me.chkLocations.Tag = "<LS:662#>"
        Me.chkLocations.Text = "Sloučit skladové pozice"
        '
        'frmMerge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(660, 286)
        Me.Controls.Add(Me.chkLocations)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.chkUcto)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Polozka_Produkt2)
        Me.Controls.Add(Me.Polozka_Produkt1)
        Me.MaximizeBox = False
        Me.Name = "frmMerge"
        Me.Tag = "<LS:659#>"
        Me.Text = "Sloučení karet"
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Polozka_Produkt1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents Polozka_Produkt2 As Core.NETCore.Produkty.ActiveXControls.Polozka_Produkt
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents chkUcto As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkLocations As Ixleza.Controls.IStandardCheckBox
End Class
