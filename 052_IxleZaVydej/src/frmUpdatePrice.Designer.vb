<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdatePrice
    Inherits Ixleza.Controls.NForm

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
        Me.components = New System.ComponentModel.Container
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdatePrice))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.nmProcento = New Ixleza.Controls.INumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.btnStart = New Ixleza.Controls.NButton(Me.components)
        Me.lblVybrane = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.lblCelkem = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.optOznacene = New Ixleza.Controls.IStandardOption
        Me.optVse = New Ixleza.Controls.IStandardOption
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.IFormMainBarExtender1 = New Ixleza.Controls.IFormMainBarExtender
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.OptBeznaCena = New Ixleza.Controls.IStandardOption
        Me.OptCenaDokladu = New Ixleza.Controls.IStandardOption
        CType(Me.nmProcento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IFormMainBarExtender1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nmProcento
        '
        Me.nmProcento.AcceptNegative = False
        Appearance5.FontData.SizeInPoints = 14
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.nmProcento.Appearance = Appearance5
        Me.nmProcento.AutoRound = False
        Me.nmProcento.AutoSize = False
        Me.nmProcento.FormatString = "#0.00"
        Me.nmProcento.IsCurrencyEditor = False
        Me.nmProcento.Location = New System.Drawing.Point(112, 21)
        Me.nmProcento.MaskInput = "nnn.nn"
        Me.nmProcento.MinValue = 0.0R
        Me.nmProcento.Name = "nmProcento"
        Me.nmProcento.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmProcento.Size = New System.Drawing.Size(91, 30)
        Me.nmProcento.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmProcento.TabIndex = 0
        '
        'ILabel1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance6
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(12, 21)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(94, 30)
        Me.ILabel1.TabIndex = 1
        Me.ILabel1.Text = "Sleva (%)"
        '
        'btnStart
        '
        Appearance17.BackColor = System.Drawing.Color.LightGray
        Appearance17.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance17.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.btnStart.Appearance = Appearance17
        Me.btnStart.AutoTranslate = True
        Me.btnStart.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnStart.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.ThickSolid
        Me.btnStart.Checked = False
        Appearance18.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance18.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.btnStart.HotTrackAppearance = Appearance18
        Me.btnStart.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnStart.Location = New System.Drawing.Point(265, 21)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(122, 30)
        Me.btnStart.TabIndex = 7
        Me.btnStart.Text = "Přepočítat ceny"
        Me.btnStart.UseAppStyling = False
        Me.btnStart.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnStart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblVybrane
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblVybrane.Appearance = Appearance2
        Me.lblVybrane.AutoTranslate = False
        Me.lblVybrane.Location = New System.Drawing.Point(302, 345)
        Me.lblVybrane.Name = "lblVybrane"
        Me.lblVybrane.Size = New System.Drawing.Size(66, 18)
        Me.lblVybrane.TabIndex = 10015
        Me.lblVybrane.Text = "0"
        '
        'UltraLabel7
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(219, 345)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel7.TabIndex = 10014
        Me.UltraLabel7.Text = "Celkem:"
        '
        'lblCelkem
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblCelkem.Appearance = Appearance4
        Me.lblCelkem.AutoTranslate = False
        Me.lblCelkem.Location = New System.Drawing.Point(302, 250)
        Me.lblCelkem.Name = "lblCelkem"
        Me.lblCelkem.Size = New System.Drawing.Size(66, 18)
        Me.lblCelkem.TabIndex = 10013
        Me.lblCelkem.Text = "0"
        '
        'UltraLabel3
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance16
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(219, 250)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel3.TabIndex = 10012
        Me.UltraLabel3.Text = "Celkem:"
        '
        'UltraLabel2
        '
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UltraLabel2.Appearance = Appearance19
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(53, 310)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(315, 32)
        Me.UltraLabel2.TabIndex = 10011
        Me.UltraLabel2.Text = "Cena bude přepočítána pouze pro označené řádky v seznamu"
        '
        'UltraLabel1
        '
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(53, 219)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(315, 32)
        Me.UltraLabel1.TabIndex = 10010
        Me.UltraLabel1.Text = "Cena bude přepočítána pro všechny řádky v seznamu (mimo odfiltrovaných řádků)"
        '
        'optOznacene
        '
        Me.optOznacene.AutoTranslate = True
        Me.optOznacene.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optOznacene.Location = New System.Drawing.Point(35, 281)
        Me.optOznacene.Name = "optOznacene"
        Me.optOznacene.Size = New System.Drawing.Size(333, 24)
        Me.optOznacene.TabIndex = 1
        Me.optOznacene.Text = "Přepočítat pouze označené řádky"
        Me.optOznacene.UseVisualStyleBackColor = True
        '
        'optVse
        '
        Me.optVse.AutoTranslate = True
        Me.optVse.Checked = True
        Me.optVse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optVse.Location = New System.Drawing.Point(35, 192)
        Me.optVse.Name = "optVse"
        Me.optVse.Size = New System.Drawing.Size(333, 24)
        Me.optVse.TabIndex = 0
        Me.optVse.TabStop = True
        Me.optVse.Text = "Přepočítat všechny viditelné řádky"
        Me.optVse.UseVisualStyleBackColor = True
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.CustomMenus = CType(resources.GetObject("IFormMainBar1.CustomMenus"), System.Collections.Generic.List(Of Ixleza.Controls.IFormMainBarCustomMenu))
        Me.IFormMainBar1.DateFrom = CType(New Date(2015, 3, 17, 9, 41, 51, 831), Object)
        Me.IFormMainBar1.DateTo = CType(New Date(2015, 3, 17, 9, 41, 51, 831), Object)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(418, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.C_SelectedMonth
        Me.IFormMainBar1.TabIndex = 10016
        Me.IFormMainBar1.Text = "Přepočítat ceny"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'IFormMainBarExtender1
        '
        Me.IFormMainBarExtender1.BackgroundImage = CType(resources.GetObject("IFormMainBarExtender1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBarExtender1.Controls.Add(Me.OptCenaDokladu)
        Me.IFormMainBarExtender1.Controls.Add(Me.OptBeznaCena)
        Me.IFormMainBarExtender1.Controls.Add(Me.nmProcento)
        Me.IFormMainBarExtender1.Controls.Add(Me.ILabel1)
        Me.IFormMainBarExtender1.Controls.Add(Me.btnStart)
        Me.IFormMainBarExtender1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBarExtender1.Location = New System.Drawing.Point(0, 35)
        Me.IFormMainBarExtender1.Name = "IFormMainBarExtender1"
        Me.IFormMainBarExtender1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBarExtender1.Size = New System.Drawing.Size(418, 116)
        Me.IFormMainBarExtender1.TabIndex = 10017
        '
        'PG1
        '
        Appearance9.BorderColor = System.Drawing.Color.SteelBlue
        Me.PG1.Appearance = Appearance9
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance10.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance10
        Me.PG1.Location = New System.Drawing.Point(0, 151)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(418, 5)
        Me.PG1.TabIndex = 10018
        Me.PG1.Text = "[Formatted]"
        Me.PG1.TextVisible = False
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 70
        Me.PG1.Visible = False
        '
        'OptBeznaCena
        '
        Me.OptBeznaCena.AutoTranslate = True
        Me.OptBeznaCena.BackColor = System.Drawing.Color.Transparent
        Me.OptBeznaCena.Checked = True
        Me.OptBeznaCena.Location = New System.Drawing.Point(112, 59)
        Me.OptBeznaCena.Name = "OptBeznaCena"
        Me.OptBeznaCena.Size = New System.Drawing.Size(294, 20)
        Me.OptBeznaCena.TabIndex = 8
        Me.OptBeznaCena.TabStop = True
        Me.OptBeznaCena.Text = "Poskytnout slevu ze standardní ceny zákazníka"
        Me.OptBeznaCena.UseVisualStyleBackColor = False
        '
        'OptCenaDokladu
        '
        Me.OptCenaDokladu.AutoTranslate = True
        Me.OptCenaDokladu.BackColor = System.Drawing.Color.Transparent
        Me.OptCenaDokladu.Location = New System.Drawing.Point(112, 83)
        Me.OptCenaDokladu.Name = "OptCenaDokladu"
        Me.OptCenaDokladu.Size = New System.Drawing.Size(294, 20)
        Me.OptCenaDokladu.TabIndex = 9
        Me.OptCenaDokladu.Text = "Poskytnout slevu ze ceny zákazníka v tomto dokladu"
        Me.OptCenaDokladu.UseVisualStyleBackColor = False
        '
        'frmUpdatePrice
        '
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButtonText = "Zavřít"
        Me.ClientSize = New System.Drawing.Size(418, 438)
        Me.Controls.Add(Me.PG1)
        Me.Controls.Add(Me.IFormMainBarExtender1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Controls.Add(Me.lblVybrane)
        Me.Controls.Add(Me.UltraLabel7)
        Me.Controls.Add(Me.lblCelkem)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.optOznacene)
        Me.Controls.Add(Me.optVse)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdatePrice"
        Me.Text = "Přepočítat ceny"
        Me.Controls.SetChildIndex(Me.optVse, 0)
        Me.Controls.SetChildIndex(Me.optOznacene, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel1, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel2, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel3, 0)
        Me.Controls.SetChildIndex(Me.lblCelkem, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel7, 0)
        Me.Controls.SetChildIndex(Me.lblVybrane, 0)
        Me.Controls.SetChildIndex(Me.IFormMainBar1, 0)
        Me.Controls.SetChildIndex(Me.IFormMainBarExtender1, 0)
        Me.Controls.SetChildIndex(Me.PG1, 0)
        CType(Me.nmProcento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IFormMainBarExtender1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nmProcento As Ixleza.Controls.INumericEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnStart As Ixleza.Controls.NButton
    Friend WithEvents lblVybrane As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents optOznacene As Ixleza.Controls.IStandardOption
    Friend WithEvents optVse As Ixleza.Controls.IStandardOption
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IFormMainBarExtender1 As Ixleza.Controls.IFormMainBarExtender
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents OptCenaDokladu As Ixleza.Controls.IStandardOption
    Friend WithEvents OptBeznaCena As Ixleza.Controls.IStandardOption
End Class
