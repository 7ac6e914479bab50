<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNastaveniRefakturace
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
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Setting")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SettingPercent")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.chkRefakturace = New Ixleza.Controls.IStandardCheckBox
        Me.nmRefakturaceProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lstDodavatele = New Ixleza.Controls.IListView
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.pnZakladni = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.pnDodavatele = New System.Windows.Forms.Panel
        CType(Me.chkRefakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRefakturaceProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.pnZakladni.SuspendLayout()
        Me.pnDodavatele.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(328, 12)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(54, 21)
        Me.UltraLabel1.TabIndex = 392
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "%"
        '
        'chkRefakturace
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.chkRefakturace.Appearance = Appearance17
        Me.chkRefakturace.AutoTranslate = True
        Me.chkRefakturace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRefakturace.Location = New System.Drawing.Point(12, 12)
        Me.chkRefakturace.Name = "chkRefakturace"
        Me.chkRefakturace.Size = New System.Drawing.Size(219, 21)
        Me.chkRefakturace.TabIndex = 391
        Me.chkRefakturace.Text = "Refakturovat s pevným navýšením"
        '
        'nmRefakturaceProcenta
        '
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance18
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessSegoe
        EditorButton2.Key = "delete"
        EditorButton2.Visible = False
        Me.nmRefakturaceProcenta.ButtonsRight.Add(EditorButton2)
        Me.nmRefakturaceProcenta.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ThemedSquare
        Me.nmRefakturaceProcenta.FormatString = "#0.00"
        Me.nmRefakturaceProcenta.Location = New System.Drawing.Point(237, 12)
        Me.nmRefakturaceProcenta.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRefakturaceProcenta.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRefakturaceProcenta.MaskInput = "nnn.nn"
        Me.nmRefakturaceProcenta.Name = "nmRefakturaceProcenta"
        Me.nmRefakturaceProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmRefakturaceProcenta.Size = New System.Drawing.Size(85, 21)
        Me.nmRefakturaceProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmRefakturaceProcenta.TabIndex = 390
        '
        'lstDodavatele
        '
        Me.lstDodavatele.AutoKeyboardSearch = False
        Me.lstDodavatele.AutoTranslate = True
        Me.lstDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstDodavatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDodavatele.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatele.ItemSettings.HideSelection = False
        Me.lstDodavatele.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstDodavatele.Location = New System.Drawing.Point(0, 0)
        Me.lstDodavatele.MainColumn.Key = "Dodavatel1"
        Me.lstDodavatele.MainColumn.Text = "Dodavatel"
        Me.lstDodavatele.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstDodavatele.Name = "lstDodavatele"
        Me.lstDodavatele.Size = New System.Drawing.Size(524, 350)
        UltraListViewSubItemColumn5.Key = "Zkratka"
        UltraListViewSubItemColumn5.Text = "Zratka"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn5.Width = 60
        UltraListViewSubItemColumn6.Key = "Setting"
        Appearance42.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance42
        UltraListViewSubItemColumn6.Text = "Nastavení"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn6.Width = 100
        UltraListViewSubItemColumn7.Key = "SettingPercent"
        Appearance20.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn7.SubItemAppearance = Appearance20
        UltraListViewSubItemColumn7.Text = "Procenta"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn7.Width = 60
        Me.lstDodavatele.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7})
        Me.lstDodavatele.TabIndex = 393
        Me.lstDodavatele.Text = "UltraListView1"
        Me.lstDodavatele.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavatele.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstDodavatele.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Me.lstDodavatele.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 455)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(524, 44)
        Me.Panel8.TabIndex = 394
        '
        'UltraLabel6
        '
        Appearance21.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance21.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalUpLeft
        Me.UltraLabel6.Appearance = Appearance21
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(524, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(441, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 11
        Me.BtnStorno.Tag = "<LS:798#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.Image = My.Resources.Resources.Save
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance22
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(363, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:797#>"
        Me.BtnOK.Text = "Uložit"
        '
        'pnZakladni
        '
        Me.pnZakladni.Controls.Add(Me.UltraLabel2)
        Me.pnZakladni.Controls.Add(Me.chkRefakturace)
        Me.pnZakladni.Controls.Add(Me.nmRefakturaceProcenta)
        Me.pnZakladni.Controls.Add(Me.UltraLabel1)
        Me.pnZakladni.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnZakladni.Location = New System.Drawing.Point(0, 0)
        Me.pnZakladni.Name = "pnZakladni"
        Me.pnZakladni.Size = New System.Drawing.Size(524, 105)
        Me.pnZakladni.TabIndex = 395
        '
        'UltraLabel2
        '
        Appearance24.Image = My.Resources.Resources.Info_16
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Top"
        Me.UltraLabel2.Appearance = Appearance24
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(237, 39)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(276, 60)
        Me.UltraLabel2.TabIndex = 393
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Nastavení platí obecně pro libovolného dodavatele. Pokud má některý z dodavatelů s" & _
            "vé vlastní nastavení, má vlastní nastavení přednost před tímto obecným."
        '
        'pnDodavatele
        '
        Me.pnDodavatele.Controls.Add(Me.lstDodavatele)
        Me.pnDodavatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDodavatele.Location = New System.Drawing.Point(0, 105)
        Me.pnDodavatele.Name = "pnDodavatele"
        Me.pnDodavatele.Size = New System.Drawing.Size(524, 350)
        Me.pnDodavatele.TabIndex = 396
        '
        'frmNastaveniRefakturace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(524, 499)
        Me.Controls.Add(Me.pnDodavatele)
        Me.Controls.Add(Me.pnZakladni)
        Me.Controls.Add(Me.Panel8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNastaveniRefakturace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení refakturace"
        CType(Me.chkRefakturace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRefakturaceProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.pnZakladni.ResumeLayout(False)
        Me.pnZakladni.PerformLayout()
        Me.pnDodavatele.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkRefakturace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmRefakturaceProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lstDodavatele As Ixleza.Controls.IListView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents pnZakladni As System.Windows.Forms.Panel
    Friend WithEvents pnDodavatele As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
End Class
