<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFakturace_Automaticka_Volby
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.optHromadnyDoklad = New Ixleza.Controls.IStandardOption
        Me.optSamostatneDoklady = New Ixleza.Controls.IStandardOption
        Me.chkZvolitTiskarnu = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.ChkAlonze = New Ixleza.Controls.IStandardCheckBox
        Me.cboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDruhDokladu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'optHromadnyDoklad
        '
        Me.optHromadnyDoklad.Checked = True
        Me.optHromadnyDoklad.Location = New System.Drawing.Point(28, 12)
        Me.optHromadnyDoklad.Name = "optHromadnyDoklad"
        Me.optHromadnyDoklad.Size = New System.Drawing.Size(501, 24)
        Me.optHromadnyDoklad.TabIndex = 0
        Me.optHromadnyDoklad.TabStop = True
        Me.optHromadnyDoklad.Tag = "<LS:27#>"
        Me.optHromadnyDoklad.Text = "Vytvořit souhrnné doklady (všechny výdejky/dodací listy zákazníka do jednoho dokla" & _
            "du)"
        Me.optHromadnyDoklad.UseVisualStyleBackColor = True
        '
        'optSamostatneDoklady
        '
        Me.optSamostatneDoklady.Location = New System.Drawing.Point(28, 42)
        Me.optSamostatneDoklady.Name = "optSamostatneDoklady"
        Me.optSamostatneDoklady.Size = New System.Drawing.Size(501, 24)
        Me.optSamostatneDoklady.TabIndex = 1
        Me.optSamostatneDoklady.Tag = "<LS:28#>"
        Me.optSamostatneDoklady.Text = "Vytvořit samostatné doklady (na každou výdejku/dodací list vytvořit samostatný dok" & _
            "lad)"
        Me.optSamostatneDoklady.UseVisualStyleBackColor = True
        '
        'chkZvolitTiskarnu
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.chkZvolitTiskarnu.Appearance = Appearance3
        Me.chkZvolitTiskarnu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkZvolitTiskarnu.Location = New System.Drawing.Point(22, 131)
        Me.chkZvolitTiskarnu.Name = "chkZvolitTiskarnu"
        Me.chkZvolitTiskarnu.Size = New System.Drawing.Size(214, 19)
        Me.chkZvolitTiskarnu.TabIndex = 399
        Me.chkZvolitTiskarnu.Tag = "<LS:31#>"
        Me.chkZvolitTiskarnu.Text = "Zvolit vlastní tiskárnu :"
        '
        'UltraLabel1
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.Location = New System.Drawing.Point(22, 84)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(214, 19)
        Me.UltraLabel1.TabIndex = 398
        Me.UltraLabel1.Tag = "<LS:29#>"
        Me.UltraLabel1.Text = "Druh daňového dokladu k vytvoření :"
        '
        'ChkAlonze
        '
        Me.ChkAlonze.Checked = True
        Me.ChkAlonze.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAlonze.Location = New System.Drawing.Point(243, 108)
        Me.ChkAlonze.Name = "ChkAlonze"
        Me.ChkAlonze.Size = New System.Drawing.Size(261, 19)
        Me.ChkAlonze.TabIndex = 395
        Me.ChkAlonze.Tag = "<LS:30#>"
        Me.ChkAlonze.Text = "Tisknout faktury s alonží (jsou-li podporovány)"
        '
        'cboTiskarna
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboTiskarna.Appearance = Appearance1
        Me.cboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTiskarna.Location = New System.Drawing.Point(242, 131)
        Me.cboTiskarna.Name = "cboTiskarna"
        Me.cboTiskarna.Size = New System.Drawing.Size(261, 19)
        Me.cboTiskarna.TabIndex = 397
        '
        'CboDruhDokladu
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhDokladu.Appearance = Appearance7
        Me.CboDruhDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDruhDokladu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDruhDokladu.Location = New System.Drawing.Point(242, 84)
        Me.CboDruhDokladu.Name = "CboDruhDokladu"
        Me.CboDruhDokladu.Size = New System.Drawing.Size(261, 19)
        Me.CboDruhDokladu.TabIndex = 396
        '
        'frmFakturace_Automaticka_Volby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(521, 183)
        Me.Controls.Add(Me.chkZvolitTiskarnu)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.ChkAlonze)
        Me.Controls.Add(Me.cboTiskarna)
        Me.Controls.Add(Me.CboDruhDokladu)
        Me.Controls.Add(Me.optSamostatneDoklady)
        Me.Controls.Add(Me.optHromadnyDoklad)
        Me.Name = "frmFakturace_Automaticka_Volby"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:26#>"
        Me.Text = "frmFakturace_Automaticka_Volby"
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optHromadnyDoklad As Ixleza.Controls.IStandardOption
    Friend WithEvents optSamostatneDoklady As Ixleza.Controls.IStandardOption
    Friend WithEvents chkZvolitTiskarnu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ChkAlonze As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDruhDokladu As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
