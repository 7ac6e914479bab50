<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrevodPS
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrevodPS))
        Me.nmRokDo = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.nmRok = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.PGMain = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.btnStop = New Ixleza.Controls.NButton(Me.components)
        Me.btnStart = New Ixleza.Controls.NButton(Me.components)
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.nmRokDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nmRokDo
        '
        Appearance1.FontData.SizeInPoints = 14.0!
        Me.nmRokDo.Appearance = Appearance1
        Me.nmRokDo.Location = New System.Drawing.Point(383, 20)
        Me.nmRokDo.MaskInput = "nnnn"
        Me.nmRokDo.MaxValue = 3000
        Me.nmRokDo.MinValue = 1900
        Me.nmRokDo.Name = "nmRokDo"
        Me.nmRokDo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRokDo.Size = New System.Drawing.Size(120, 31)
        Me.nmRokDo.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRokDo.TabIndex = 10007
        '
        'ILabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(322, 20)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(55, 31)
        Me.ILabel2.TabIndex = 10010
        Me.ILabel2.Text = "do roku:"
        '
        'nmRok
        '
        Appearance3.FontData.SizeInPoints = 14.0!
        Me.nmRok.Appearance = Appearance3
        Me.nmRok.Location = New System.Drawing.Point(199, 20)
        Me.nmRok.MaskInput = "nnnn"
        Me.nmRok.MaxValue = 3000
        Me.nmRok.MinValue = 1900
        Me.nmRok.Name = "nmRok"
        Me.nmRok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRok.Size = New System.Drawing.Size(120, 31)
        Me.nmRok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRok.TabIndex = 10006
        '
        'ILabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(21, 20)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(172, 31)
        Me.ILabel1.TabIndex = 10009
        Me.ILabel1.Text = "Převést zůstatky z roku:"
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance5
        Me.lblImportInfo.AutoTranslate = False
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(19, 122)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(484, 20)
        Me.lblImportInfo.TabIndex = 10016
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'PGMain
        '
        Me.PGMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.PGMain.Appearance = Appearance11
        Me.PGMain.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance7.BackColor = System.Drawing.Color.Gold
        Appearance7.BackColor2 = System.Drawing.Color.DarkOrange
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalSkewed
        Me.PGMain.FillAppearance = Appearance7
        Me.PGMain.Location = New System.Drawing.Point(19, 146)
        Me.PGMain.Name = "PGMain"
        Me.PGMain.Size = New System.Drawing.Size(484, 18)
        Me.PGMain.TabIndex = 10015
        Me.PGMain.Text = "[Formatted]"
        Me.PGMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PGMain.Value = 70
        '
        'btnStop
        '
        Appearance8.BackColor = System.Drawing.Color.LightGray
        Appearance8.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.Image = My.Resources.Resources.stop_16
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.btnStop.Appearance = Appearance8
        Me.btnStop.AutoTranslate = True
        Me.btnStop.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnStop.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.btnStop.Checked = False
        Appearance12.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance12.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.btnStop.HotTrackAppearance = Appearance12
        Me.btnStop.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnStop.Location = New System.Drawing.Point(401, 170)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(102, 41)
        Me.btnStop.TabIndex = 10021
        Me.btnStop.Text = "Zastavit"
        Me.btnStop.UseAppStyling = False
        Me.btnStop.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnStop.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnStart
        '
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Appearance10.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.Image = My.Resources.Resources.play_16
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.btnStart.Appearance = Appearance10
        Me.btnStart.AutoTranslate = True
        Me.btnStart.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnStart.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.btnStart.Checked = False
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnStart.HotTrackAppearance = Appearance6
        Me.btnStart.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnStart.Location = New System.Drawing.Point(293, 170)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(102, 41)
        Me.btnStart.TabIndex = 10020
        Me.btnStart.Text = "Spustit"
        Me.btnStart.UseAppStyling = False
        Me.btnStart.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnStart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 1, 18, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2015, 1, 18, 0, 0, 0, 0)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(528, 35)
        Me.IFormMainBar1.TabIndex = 10011
        Me.IFormMainBar1.Text = "Převod počátečních stavů pokladen"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.nmRokDo)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.nmRok)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(528, 73)
        Me.Panel1.TabIndex = 10022
        '
        'frmPrevodPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(528, 231)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.lblImportInfo)
        Me.Controls.Add(Me.PGMain)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrevodPS"
        Me.Text = "Převod počátečních stavů pokladen"
        CType(Me.nmRokDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nmRokDo As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmRok As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents PGMain As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents btnStop As Ixleza.Controls.NButton
    Friend WithEvents btnStart As Ixleza.Controls.NButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
