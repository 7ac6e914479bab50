<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Export_Katalog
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("SelectFile")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        EditorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton("SelectFile")
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnExport = New Ixleza.Controls.IStandardButton()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.chkExportProdukty = New Ixleza.Controls.IStandardCheckBox()
        Me.txtFilePath = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chExportSluzby = New Ixleza.Controls.IStandardCheckBox()
        Me.chkExportVyrobky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkExportPodporaProdeje = New Ixleza.Controls.IStandardCheckBox()
        Me.chkFirstRowColumnName = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optDelimiter = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.Panel6.SuspendLayout()
        CType(Me.chkExportProdukty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFilePath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chExportSluzby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportVyrobky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportPodporaProdeje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFirstRowColumnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.optDelimiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnExport)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 402)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(461, 44)
        Me.Panel6.TabIndex = 4
        '
        'UltraLabel7
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(461, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(378, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnExport
        '
        Me.BtnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = Global.IxleZa.Produkty.My.Resources.Resources.GoRight_16
        Me.BtnExport.Appearance = Appearance1
        Me.BtnExport.AutoTranslate = True
        Me.BtnExport.Location = New System.Drawing.Point(300, 10)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(72, 25)
        Me.BtnExport.TabIndex = 0
        Me.BtnExport.Tag = ""
        Me.BtnExport.Text = "Export"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Export katalogu"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 7, 6, 14, 29, 48, 855)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 7, 6, 14, 29, 48, 855)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.OdZacatku
        Me.IxlezaCaption1.Description = "Export katalogových karet ve formátu CSV"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Global.IxleZa.Produkty.My.Resources.Resources.Save_Move_Down48
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(461, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Dnes
        Me.IxlezaCaption1.TabIndex = 27
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top5000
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
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(11, 25)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(91, 14)
        Me.UltraLabel3.TabIndex = 29
        Me.UltraLabel3.Text = "Výstupní soubor :"
        '
        'chkExportProdukty
        '
        Me.chkExportProdukty.AutoTranslate = True
        Me.chkExportProdukty.Checked = True
        Me.chkExportProdukty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportProdukty.Location = New System.Drawing.Point(106, 19)
        Me.chkExportProdukty.Name = "chkExportProdukty"
        Me.chkExportProdukty.Size = New System.Drawing.Size(260, 20)
        Me.chkExportProdukty.TabIndex = 28
        Me.chkExportProdukty.Text = "Exportovat produkty"
        '
        'txtFilePath
        '
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton1.Key = "SelectFile"
        EditorButton1.Text = "Vybrat"
        Me.txtFilePath.ButtonsRight.Add(EditorButton1)
        Me.txtFilePath.Location = New System.Drawing.Point(107, 21)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(306, 21)
        Me.txtFilePath.TabIndex = 30
        '
        'chExportSluzby
        '
        Me.chExportSluzby.AutoTranslate = True
        Me.chExportSluzby.Location = New System.Drawing.Point(106, 45)
        Me.chExportSluzby.Name = "chExportSluzby"
        Me.chExportSluzby.Size = New System.Drawing.Size(260, 20)
        Me.chExportSluzby.TabIndex = 31
        Me.chExportSluzby.Text = "Exportovat služby"
        '
        'chkExportVyrobky
        '
        Me.chkExportVyrobky.AutoTranslate = True
        Me.chkExportVyrobky.Location = New System.Drawing.Point(106, 71)
        Me.chkExportVyrobky.Name = "chkExportVyrobky"
        Me.chkExportVyrobky.Size = New System.Drawing.Size(260, 20)
        Me.chkExportVyrobky.TabIndex = 32
        Me.chkExportVyrobky.Text = "Exportovat výrobky"
        '
        'chkExportPodporaProdeje
        '
        Me.chkExportPodporaProdeje.AutoTranslate = True
        Me.chkExportPodporaProdeje.Location = New System.Drawing.Point(106, 97)
        Me.chkExportPodporaProdeje.Name = "chkExportPodporaProdeje"
        Me.chkExportPodporaProdeje.Size = New System.Drawing.Size(260, 20)
        Me.chkExportPodporaProdeje.TabIndex = 33
        Me.chkExportPodporaProdeje.Text = "Exportovat podporu prodeje"
        '
        'chkFirstRowColumnName
        '
        Me.chkFirstRowColumnName.AutoTranslate = True
        Me.chkFirstRowColumnName.Checked = True
        Me.chkFirstRowColumnName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFirstRowColumnName.Location = New System.Drawing.Point(105, 19)
        Me.chkFirstRowColumnName.Name = "chkFirstRowColumnName"
        Me.chkFirstRowColumnName.Size = New System.Drawing.Size(260, 20)
        Me.chkFirstRowColumnName.TabIndex = 34
        Me.chkFirstRowColumnName.Text = "1. řádek obsahuje název sloupců"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.txtFilePath)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(434, 57)
        Me.UltraGroupBox1.TabIndex = 35
        Me.UltraGroupBox1.Text = "Soubor"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.chkExportVyrobky)
        Me.UltraGroupBox2.Controls.Add(Me.chkExportProdukty)
        Me.UltraGroupBox2.Controls.Add(Me.chExportSluzby)
        Me.UltraGroupBox2.Controls.Add(Me.chkExportPodporaProdeje)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 129)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(433, 129)
        Me.UltraGroupBox2.TabIndex = 36
        Me.UltraGroupBox2.Text = "Data"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.optDelimiter)
        Me.UltraGroupBox3.Controls.Add(Me.chkFirstRowColumnName)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(13, 265)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(433, 99)
        Me.UltraGroupBox3.TabIndex = 37
        Me.UltraGroupBox3.Text = "Nastavení exportu"
        '
        'optDelimiter
        '
        Me.optDelimiter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optDelimiter.CheckedIndex = 0
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ValueListItem1.DisplayText = "Odděleno středníkem"
        ValueListItem2.DataValue = New Decimal(New Integer() {1, 0, 0, 0})
        ValueListItem2.DisplayText = "Odděleno tabulátorem"
        Me.optDelimiter.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.optDelimiter.ItemSpacingVertical = 10
        Me.optDelimiter.Location = New System.Drawing.Point(106, 42)
        Me.optDelimiter.Name = "optDelimiter"
        Me.optDelimiter.Size = New System.Drawing.Size(287, 47)
        Me.optDelimiter.TabIndex = 35
        Me.optDelimiter.Text = "Odděleno středníkem"
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.UltraTextEditor1)
        Me.UltraGroupBox4.Controls.Add(Me.ILabel1)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(13, 195)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(434, 57)
        Me.UltraGroupBox4.TabIndex = 38
        Me.UltraGroupBox4.Visible = False
        Me.UltraGroupBox4.Text = "Soubor"
        '
        'UltraTextEditor1
        '
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton2.Key = "SelectFile"
        EditorButton2.Text = "Vybrat"
        Me.UltraTextEditor1.ButtonsRight.Add(EditorButton2)
        Me.UltraTextEditor1.Location = New System.Drawing.Point(107, 21)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(306, 21)
        Me.UltraTextEditor1.TabIndex = 30
        '
        'ILabel1
        '
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(11, 25)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(91, 14)
        Me.ILabel1.TabIndex = 29
        Me.ILabel1.Text = "Výstupní soubor :"
        '
        'Export_Katalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 446)
        Me.Controls.Add(Me.UltraGroupBox4)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.Panel6)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(477, 484)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(477, 484)
        Me.Name = "Export_Katalog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export katalogu"
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkExportProdukty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFilePath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chExportSluzby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportVyrobky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportPodporaProdeje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFirstRowColumnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.optDelimiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnExport As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkExportProdukty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtFilePath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chExportSluzby As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkExportVyrobky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkExportPodporaProdeje As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFirstRowColumnName As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents optDelimiter As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
End Class
