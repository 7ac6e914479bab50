<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlInfoPanel_Akce
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btnDetail = New Ixleza.Controls.IStandardButton()
        Me.lblCaption = New Ixleza.Controls.ILabel()
        Me.lblDesc = New Ixleza.Controls.ILabel()
        Me.lblDate = New Ixleza.Controls.ILabel()
        Me.lblDnyDoKonce = New Ixleza.Controls.ILabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDetail
        '
        Me.btnDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDetail.AutoTranslate = True
        Me.btnDetail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeriesDefault
        Me.btnDetail.Location = New System.Drawing.Point(221, 74)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.ShowFocusRect = False
        Me.btnDetail.ShowOutline = False
        Me.btnDetail.Size = New System.Drawing.Size(63, 23)
        Me.btnDetail.TabIndex = 22
        Me.btnDetail.TabStop = False
        Me.btnDetail.Tag = "<LS:28#>"
        Me.btnDetail.Text = "Více"
        '
        'lblCaption
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.ForeColor = System.Drawing.Color.SteelBlue
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblCaption.Appearance = Appearance1
        Me.lblCaption.AutoTranslate = False
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCaption.Location = New System.Drawing.Point(3, 3)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(280, 18)
        Me.lblCaption.TabIndex = 26
        Me.lblCaption.Text = "Baterky zdarma"
        '
        'lblDesc
        '
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblDesc.Appearance = Appearance2
        Me.lblDesc.AutoTranslate = False
        Me.lblDesc.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDesc.Location = New System.Drawing.Point(3, 39)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(280, 30)
        Me.lblDesc.TabIndex = 27
        Me.lblDesc.Text = "Sleva na baterky banner, bosch a varta. Doprodej starých zásob. Bateky jsou nabité" & _
    " a připravené k použití"
        '
        'lblDate
        '
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblDate.Appearance = Appearance3
        Me.lblDate.AutoTranslate = False
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDate.Location = New System.Drawing.Point(3, 21)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(280, 18)
        Me.lblDate.TabIndex = 28
        Me.lblDate.Text = "1.3.2010 - 31.6.2010"
        '
        'lblDnyDoKonce
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDnyDoKonce.Appearance = Appearance4
        Me.lblDnyDoKonce.AutoTranslate = False
        Me.lblDnyDoKonce.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDnyDoKonce.Location = New System.Drawing.Point(3, 69)
        Me.lblDnyDoKonce.Name = "lblDnyDoKonce"
        Me.lblDnyDoKonce.Size = New System.Drawing.Size(120, 28)
        Me.lblDnyDoKonce.TabIndex = 29
        Me.lblDnyDoKonce.Text = "7 dní do ukončení"
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.ControlMode
        '
        'ctlInfoPanel_Akce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblDnyDoKonce)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.btnDetail)
        Me.Name = "ctlInfoPanel_Akce"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Size = New System.Drawing.Size(286, 100)
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDetail As Ixleza.Controls.IStandardButton
    Friend WithEvents lblCaption As Ixleza.Controls.ILabel
    Friend WithEvents lblDesc As Ixleza.Controls.ILabel
    Friend WithEvents lblDate As Ixleza.Controls.ILabel
    Friend WithEvents lblDnyDoKonce As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
End Class
