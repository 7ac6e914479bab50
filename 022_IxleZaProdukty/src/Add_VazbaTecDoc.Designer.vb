<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_VazbaTecDoc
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ut_Sortimenty = New Ixleza.Controls.ITreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.cboMotorizaceVozidla = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboModelVozidla = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboVyrobceVozidla = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboTypVozidla = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.ut_Sortimenty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboMotorizaceVozidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModelVozidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVyrobceVozidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypVozidla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ut_Sortimenty
        '
        Appearance3.BorderColor = System.Drawing.Color.LightGray
        Me.ut_Sortimenty.Appearance = Appearance3
        Me.ut_Sortimenty.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ut_Sortimenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ut_Sortimenty.Location = New System.Drawing.Point(0, 76)
        Me.ut_Sortimenty.Name = "ut_Sortimenty"
        Override1.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance4.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance4.FontData.UnderlineAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.RoyalBlue
        Override1.HotTrackingNodeAppearance = Appearance4
        Me.ut_Sortimenty.Override = Override1
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.ut_Sortimenty.ScrollBarLook = ScrollBarLook1
        Me.ut_Sortimenty.Size = New System.Drawing.Size(513, 299)
        Me.ut_Sortimenty.TabIndex = 29
        Me.ut_Sortimenty.UseAppStyling = False
        Me.ut_Sortimenty.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 375)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 76)
        Me.Panel1.TabIndex = 30
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.Location = New System.Drawing.Point(413, 27)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 24
        Me.BtnStorno.Tag = "<LS:497#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.Image = My.Resources.Resources.Save_Move_Down48
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance20
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(317, 27)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 23
        Me.BtnOK.Tag = "<LS:496#>"
        Me.BtnOK.Text = "Uložit"
        '
        'cboMotorizaceVozidla
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.LightGray
        Me.cboMotorizaceVozidla.Appearance = Appearance2
        Me.cboMotorizaceVozidla.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboMotorizaceVozidla.BackColor = System.Drawing.Color.White
        Me.cboMotorizaceVozidla.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMotorizaceVozidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio7PopupButton
        Me.cboMotorizaceVozidla.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboMotorizaceVozidla.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMotorizaceVozidla.Location = New System.Drawing.Point(0, 57)
        Me.cboMotorizaceVozidla.Name = "cboMotorizaceVozidla"
        Me.cboMotorizaceVozidla.NullText = "Zvolte motorizaci vozidla..."
        Appearance9.ForeColor = System.Drawing.Color.Silver
        Me.cboMotorizaceVozidla.NullTextAppearance = Appearance9
        Me.cboMotorizaceVozidla.Size = New System.Drawing.Size(513, 19)
        Me.cboMotorizaceVozidla.TabIndex = 34
        Me.cboMotorizaceVozidla.UseAppStyling = False
        Me.cboMotorizaceVozidla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboModelVozidla
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.LightGray
        Me.cboModelVozidla.Appearance = Appearance6
        Me.cboModelVozidla.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboModelVozidla.BackColor = System.Drawing.Color.White
        Me.cboModelVozidla.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboModelVozidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio7PopupButton
        Me.cboModelVozidla.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboModelVozidla.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboModelVozidla.Location = New System.Drawing.Point(0, 38)
        Me.cboModelVozidla.Name = "cboModelVozidla"
        Me.cboModelVozidla.NullText = "Zvolte model vozidla..."
        Appearance8.ForeColor = System.Drawing.Color.Silver
        Me.cboModelVozidla.NullTextAppearance = Appearance8
        Me.cboModelVozidla.Size = New System.Drawing.Size(513, 19)
        Me.cboModelVozidla.TabIndex = 33
        Me.cboModelVozidla.UseAppStyling = False
        Me.cboModelVozidla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboVyrobceVozidla
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.Color.LightGray
        Me.cboVyrobceVozidla.Appearance = Appearance7
        Me.cboVyrobceVozidla.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboVyrobceVozidla.BackColor = System.Drawing.Color.White
        Me.cboVyrobceVozidla.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVyrobceVozidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio7PopupButton
        Me.cboVyrobceVozidla.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboVyrobceVozidla.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboVyrobceVozidla.Location = New System.Drawing.Point(0, 19)
        Me.cboVyrobceVozidla.Name = "cboVyrobceVozidla"
        Me.cboVyrobceVozidla.NullText = "Zvolte výrobce vozidla..."
        Appearance10.ForeColor = System.Drawing.Color.Silver
        Me.cboVyrobceVozidla.NullTextAppearance = Appearance10
        Me.cboVyrobceVozidla.Size = New System.Drawing.Size(513, 19)
        Me.cboVyrobceVozidla.TabIndex = 32
        Me.cboVyrobceVozidla.UseAppStyling = False
        Me.cboVyrobceVozidla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboTypVozidla
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.LightGray
        Me.cboTypVozidla.Appearance = Appearance1
        Me.cboTypVozidla.BackColor = System.Drawing.Color.White
        Me.cboTypVozidla.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypVozidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio7PopupButton
        Me.cboTypVozidla.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboTypVozidla.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypVozidla.Location = New System.Drawing.Point(0, 0)
        Me.cboTypVozidla.Name = "cboTypVozidla"
        Me.cboTypVozidla.Size = New System.Drawing.Size(513, 19)
        Me.cboTypVozidla.TabIndex = 31
        Me.cboTypVozidla.UseAppStyling = False
        Me.cboTypVozidla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Add_VazbaTecDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(513, 451)
        Me.Controls.Add(Me.ut_Sortimenty)
        Me.Controls.Add(Me.cboMotorizaceVozidla)
        Me.Controls.Add(Me.cboModelVozidla)
        Me.Controls.Add(Me.cboVyrobceVozidla)
        Me.Controls.Add(Me.cboTypVozidla)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Add_VazbaTecDoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<LS:495#>"
        Me.Text = "Přidat kartě skupiny vazbu na systém TecDoc"
        CType(Me.ut_Sortimenty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboMotorizaceVozidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModelVozidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVyrobceVozidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypVozidla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ut_Sortimenty As Ixleza.Controls.ITreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents cboMotorizaceVozidla As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboModelVozidla As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboVyrobceVozidla As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboTypVozidla As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
