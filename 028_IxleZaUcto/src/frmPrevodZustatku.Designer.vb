<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrevodZustatku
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.nmRok = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.nmRokDo = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UA1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
        Me.btnSpustit = New Ixleza.Controls.NButton(Me.components)
        Me.chkDeleteOnly = New Ixleza.Controls.IStandardCheckBox
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRokDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeleteOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nmRok
        '
        Appearance1.FontData.SizeInPoints = 14.0!
        Me.nmRok.Appearance = Appearance1
        Me.nmRok.Location = New System.Drawing.Point(187, 86)
        Me.nmRok.MaskInput = "nnnn"
        Me.nmRok.MaxValue = 3000
        Me.nmRok.MinValue = 1900
        Me.nmRok.Name = "nmRok"
        Me.nmRok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRok.Size = New System.Drawing.Size(120, 31)
        Me.nmRok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRok.TabIndex = 0
        '
        'ILabel1
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(9, 86)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(172, 31)
        Me.ILabel1.TabIndex = 10004
        Me.ILabel1.Text = "Převést zůstatky z roku:"
        '
        'ILabel2
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance3
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(310, 86)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(55, 31)
        Me.ILabel2.TabIndex = 10005
        Me.ILabel2.Text = "do roku:"
        '
        'nmRokDo
        '
        Appearance4.FontData.SizeInPoints = 14.0!
        Me.nmRokDo.Appearance = Appearance4
        Me.nmRokDo.Location = New System.Drawing.Point(371, 86)
        Me.nmRokDo.MaskInput = "nnnn"
        Me.nmRokDo.MaxValue = 3000
        Me.nmRokDo.MinValue = 1900
        Me.nmRokDo.Name = "nmRokDo"
        Me.nmRokDo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRokDo.Size = New System.Drawing.Size(120, 31)
        Me.nmRokDo.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRokDo.TabIndex = 1
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Převod zůstatků účtů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Book_Dictionary_Progress_Green
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(517, 42)
        Me.ICaptionEditForm1.TabIndex = 10007
        '
        'UA1
        '
        Me.UA1.AnimationSpeed = 50
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UA1.Appearance = Appearance5
        Me.UA1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UA1.CausesValidation = True
        Me.UA1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UA1.Location = New System.Drawing.Point(0, 42)
        Appearance10.BackColor = System.Drawing.Color.DodgerBlue
        Me.UA1.MarqueeFillAppearance = Appearance10
        Me.UA1.Name = "UA1"
        Me.UA1.Size = New System.Drawing.Size(517, 18)
        Me.UA1.TabIndex = 10008
        Me.UA1.TabStop = True
        Me.UA1.UseAppStyling = False
        Me.UA1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UA1.ViewStyle = Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle.WindowsMetroII
        Me.UA1.Visible = False
        '
        'btnSpustit
        '
        Appearance11.BackColor = System.Drawing.Color.LightGray
        Appearance11.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance11.BackColorAlpha = CType(2, Short)
        Appearance11.BackGradientStyle = CType(25, Short)
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.btnSpustit.Appearance = Appearance11
        Me.btnSpustit.AutoTranslate = True
        Me.btnSpustit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnSpustit.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance12.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance12.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.btnSpustit.HotTrackAppearance = Appearance12
        Me.btnSpustit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSpustit.Location = New System.Drawing.Point(187, 151)
        Me.btnSpustit.Name = "btnSpustit"
        Me.btnSpustit.Size = New System.Drawing.Size(304, 40)
        Me.btnSpustit.TabIndex = 7
        Me.btnSpustit.Text = "Zahájit převod zůstatků účtů"
        Me.btnSpustit.UseAppStyling = False
        Me.btnSpustit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSpustit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkDeleteOnly
        '
        Me.chkDeleteOnly.AutoTranslate = True
        Me.chkDeleteOnly.Location = New System.Drawing.Point(187, 123)
        Me.chkDeleteOnly.Name = "chkDeleteOnly"
        Me.chkDeleteOnly.Size = New System.Drawing.Size(304, 23)
        Me.chkDeleteOnly.TabIndex = 10009
        Me.chkDeleteOnly.Text = "Poue odstranit uzávěrkové operace"
        '
        'frmPrevodZustatku
        '
        Me.AcceptButtonText = "Spustit"
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 261)
        Me.Controls.Add(Me.chkDeleteOnly)
        Me.Controls.Add(Me.btnSpustit)
        Me.Controls.Add(Me.UA1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.nmRokDo)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.nmRok)
        Me.Controls.Add(Me.ILabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPrevodZustatku"
        Me.Text = "Převod konečných zůstatků"
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.nmRok, 0)
        Me.Controls.SetChildIndex(Me.ILabel2, 0)
        Me.Controls.SetChildIndex(Me.nmRokDo, 0)
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.UA1, 0)
        Me.Controls.SetChildIndex(Me.btnSpustit, 0)
        Me.Controls.SetChildIndex(Me.chkDeleteOnly, 0)
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRokDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeleteOnly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nmRok As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmRokDo As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UA1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Friend WithEvents btnSpustit As Ixleza.Controls.NButton
    Friend WithEvents chkDeleteOnly As Ixleza.Controls.IStandardCheckBox

End Class
