<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMinMaxLock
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Appearance22 = New Infragistics.Win.Appearance()
        Appearance23 = New Infragistics.Win.Appearance()
        Appearance24 = New Infragistics.Win.Appearance()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.chkUzamceno = New Ixleza.Controls.IStandardCheckBox()
        Me.lblDatumUzamceni = New Ixleza.Controls.ILabel()
        Me.lblUzamknul = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.dtPlatnost = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.ILabel7 = New Ixleza.Controls.ILabel()
        Me.ILabel8 = New Ixleza.Controls.ILabel()
        Me.txtDuvod = New Ixleza.Controls.ITextEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.chkUzamceno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPlatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDuvod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance26
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(12, 137)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(173, 21)
        Me.ILabel1.TabIndex = 10004
        Me.ILabel1.Text = "Datum poslední změny:"
        '
        'chkUzamceno
        '
        Me.chkUzamceno.AutoTranslate = True
        Me.chkUzamceno.Location = New System.Drawing.Point(191, 68)
        Me.chkUzamceno.Name = "chkUzamceno"
        Me.chkUzamceno.Size = New System.Drawing.Size(291, 20)
        Me.chkUzamceno.TabIndex = 0
        Me.chkUzamceno.Text = "Uzamknout minima a maxima"
        '
        'lblDatumUzamceni
        '
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblDatumUzamceni.Appearance = Appearance27
        Me.lblDatumUzamceni.AutoTranslate = False
        Me.lblDatumUzamceni.Location = New System.Drawing.Point(191, 137)
        Me.lblDatumUzamceni.Name = "lblDatumUzamceni"
        Me.lblDatumUzamceni.Size = New System.Drawing.Size(303, 21)
        Me.lblDatumUzamceni.TabIndex = 1
        Me.lblDatumUzamceni.Text = "ILabel2"
        '
        'lblUzamknul
        '
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblUzamknul.Appearance = Appearance53
        Me.lblUzamknul.AutoTranslate = False
        Me.lblUzamknul.Location = New System.Drawing.Point(191, 161)
        Me.lblUzamknul.Name = "lblUzamknul"
        Me.lblUzamknul.Size = New System.Drawing.Size(303, 21)
        Me.lblUzamknul.TabIndex = 2
        Me.lblUzamknul.Text = "ILabel3"
        '
        'ILabel4
        '
        Appearance54.TextHAlignAsString = "Right"
        Appearance54.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance54
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(12, 161)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(173, 21)
        Me.ILabel4.TabIndex = 10007
        Me.ILabel4.Text = "Změnu provedl"
        '
        'dtPlatnost
        '
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.dtPlatnost.Appearance = Appearance36
        Me.dtPlatnost.DateButtons.Add(DateButton4)
        Me.dtPlatnost.Format = "dd.MM.yyyy"
        Me.dtPlatnost.Location = New System.Drawing.Point(191, 89)
        Me.dtPlatnost.Name = "dtPlatnost"
        Me.dtPlatnost.NonAutoSizeHeight = 21
        Me.dtPlatnost.NullDateLabel = "(neomezeně)"
        Me.dtPlatnost.Size = New System.Drawing.Size(105, 21)
        Me.dtPlatnost.TabIndex = 3
        Me.dtPlatnost.Value = ""
        '
        'ILabel7
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance22
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Location = New System.Drawing.Point(12, 89)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(173, 21)
        Me.ILabel7.TabIndex = 10012
        Me.ILabel7.Text = "Platnost uzamčení do:"
        '
        'ILabel8
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance23
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(12, 113)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(173, 21)
        Me.ILabel8.TabIndex = 10013
        Me.ILabel8.Text = "Důvod uzamčení:"
        '
        'txtDuvod
        '
        Me.txtDuvod.AutoTranslate = True
        Me.txtDuvod.Location = New System.Drawing.Point(191, 113)
        Me.txtDuvod.MaxLength = 20
        Me.txtDuvod.Name = "txtDuvod"
        Me.txtDuvod.Size = New System.Drawing.Size(291, 21)
        Me.txtDuvod.TabIndex = 4
        '
        'ILabel2
        '
        Appearance24.Image = My.Resources.Resources.info__1_
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.ILabel2.Appearance = Appearance24
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(191, 192)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(291, 58)
        Me.ILabel2.TabIndex = 10014
        Me.ILabel2.Text = "Uzamčení minim a maxim zajistí, že karta bude vynechána ze všech automatizovaných" & _
            " systémů pro nastavení minim a maxim."
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Uzamčení minima a maxima"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.lock_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(530, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'frmMinMaxLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(530, 311)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.txtDuvod)
        Me.Controls.Add(Me.ILabel8)
        Me.Controls.Add(Me.ILabel7)
        Me.Controls.Add(Me.dtPlatnost)
        Me.Controls.Add(Me.lblUzamknul)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.lblDatumUzamceni)
        Me.Controls.Add(Me.chkUzamceno)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.txtDuvod
        Me.Name = "frmMinMaxLock"
        Me.Text = "Uzamčení minima a maxima"
        CType(Me.chkUzamceno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPlatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDuvod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkUzamceno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblDatumUzamceni As Ixleza.Controls.ILabel
    Friend WithEvents lblUzamknul As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents dtPlatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtDuvod As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
End Class
