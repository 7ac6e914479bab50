Partial Class MainForm
    Inherits Ixleza.Controls.IMDIForm


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        '
        '_frmProgress_UltraFormManager_Dock_Area_Top
        '
        Me._frmProgress_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me._frmProgress_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._frmProgress_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmProgress_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._frmProgress_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmProgress_UltraFormManager_Dock_Area_Top.Name = "_frmProgress_UltraFormManager_Dock_Area_Top"
        Me._frmProgress_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(1186, 26)
        Me._frmProgress_UltraFormManager_Dock_Area_Top.UseAppStyling = False
        '
        '_frmProgress_UltraFormManager_Dock_Area_Bottom
        '
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 671)
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.Name = "_frmProgress_UltraFormManager_Dock_Area_Bottom"
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(1186, 4)
        Me._frmProgress_UltraFormManager_Dock_Area_Bottom.UseAppStyling = False
        '
        '_frmProgress_UltraFormManager_Dock_Area_Left
        '
        Me._frmProgress_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmProgress_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me._frmProgress_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._frmProgress_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmProgress_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._frmProgress_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frmProgress_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._frmProgress_UltraFormManager_Dock_Area_Left.Name = "_frmProgress_UltraFormManager_Dock_Area_Left"
        Me._frmProgress_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(4, 645)
        Me._frmProgress_UltraFormManager_Dock_Area_Left.UseAppStyling = False
        '
        '_frmProgress_UltraFormManager_Dock_Area_Right
        '
        Me._frmProgress_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmProgress_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me._frmProgress_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._frmProgress_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmProgress_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._frmProgress_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frmProgress_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(1182, 26)
        Me._frmProgress_UltraFormManager_Dock_Area_Right.Name = "_frmProgress_UltraFormManager_Dock_Area_Right"
        Me._frmProgress_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(4, 645)
        Me._frmProgress_UltraFormManager_Dock_Area_Right.UseAppStyling = False
        '
        'ImdiDockControls1
        '
        Me.ImdiDockControls1.CompressUnpinnedTabs = False
        Me.ImdiDockControls1.HostControl = Me
        '
        '_MainFormUnpinnedTabAreaLeft
        '
        Me._MainFormUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._MainFormUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormUnpinnedTabAreaLeft.Location = New System.Drawing.Point(4, 26)
        Me._MainFormUnpinnedTabAreaLeft.Name = "_MainFormUnpinnedTabAreaLeft"
        Me._MainFormUnpinnedTabAreaLeft.Owner = Me.ImdiDockControls1
        Me._MainFormUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 645)
        Me._MainFormUnpinnedTabAreaLeft.TabIndex = 479
        '
        '_MainFormUnpinnedTabAreaRight
        '
        Me._MainFormUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._MainFormUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormUnpinnedTabAreaRight.Location = New System.Drawing.Point(1182, 26)
        Me._MainFormUnpinnedTabAreaRight.Name = "_MainFormUnpinnedTabAreaRight"
        Me._MainFormUnpinnedTabAreaRight.Owner = Me.ImdiDockControls1
        Me._MainFormUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 645)
        Me._MainFormUnpinnedTabAreaRight.TabIndex = 480
        '
        '_MainFormUnpinnedTabAreaTop
        '
        Me._MainFormUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._MainFormUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormUnpinnedTabAreaTop.Location = New System.Drawing.Point(4, 26)
        Me._MainFormUnpinnedTabAreaTop.Name = "_MainFormUnpinnedTabAreaTop"
        Me._MainFormUnpinnedTabAreaTop.Owner = Me.ImdiDockControls1
        Me._MainFormUnpinnedTabAreaTop.Size = New System.Drawing.Size(1178, 0)
        Me._MainFormUnpinnedTabAreaTop.TabIndex = 481
        '
        '_MainFormUnpinnedTabAreaBottom
        '
        Me._MainFormUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._MainFormUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormUnpinnedTabAreaBottom.Location = New System.Drawing.Point(4, 671)
        Me._MainFormUnpinnedTabAreaBottom.Name = "_MainFormUnpinnedTabAreaBottom"
        Me._MainFormUnpinnedTabAreaBottom.Owner = Me.ImdiDockControls1
        Me._MainFormUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1178, 0)
        Me._MainFormUnpinnedTabAreaBottom.TabIndex = 482
        '
        '_MainFormAutoHideControl
        '
        Me._MainFormAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._MainFormAutoHideControl.Name = "_MainFormAutoHideControl"
        Me._MainFormAutoHideControl.Owner = Me.ImdiDockControls1
        Me._MainFormAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._MainFormAutoHideControl.TabIndex = 483
        '
        'ImdiFormStatusBar1
        '
        Me.ImdiFormStatusBar1.BackgroundImage = CType(resources.GetObject("ImdiFormStatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.ImdiFormStatusBar1.Location = New System.Drawing.Point(405, 536)
        Me.ImdiFormStatusBar1.Name = "ImdiFormStatusBar1"
        Me.ImdiFormStatusBar1.Size = New System.Drawing.Size(200, 32)
        Me.ImdiFormStatusBar1.TabIndex = 489
        Me.ImdiFormStatusBar1.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoTranslate = False
        Me.ClientSize = New System.Drawing.Size(1186, 675)
        Me.Controls.Add(Me._MainFormAutoHideControl)
        Me.Controls.Add(Me.pnChat)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.MainFormMenuPanel1)
        Me.Controls.Add(Me.MainFormMenu1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.pnMessages)
        Me.Controls.Add(Me.MainFormFavorites1)
        Me.Controls.Add(Me.MainFormPanel2)
        Me.Controls.Add(Me.MainFormPanel1)
        Me.Controls.Add(Me._MainFormUnpinnedTabAreaTop)
        Me.Controls.Add(Me._MainFormUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._MainFormUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._MainFormUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmProgress_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._frmProgress_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._frmProgress_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._frmProgress_UltraFormManager_Dock_Area_Bottom)
        Me.Controls.Add(Me.ImdiFormStatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.pnSmallHeader.ClientArea.ResumeLayout(False)
        Me.pnSmallHeader.ClientArea.PerformLayout()
        Me.pnSmallHeader.ResumeLayout(False)
        CType(Me.toolbarNavigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnLargeHeader.ClientArea.ResumeLayout(False)
        Me.pnLargeHeader.ClientArea.PerformLayout()
        Me.pnLargeHeader.ResumeLayout(False)
        Me.pnMessages.ClientArea.ResumeLayout(False)
        Me.pnMessages.ResumeLayout(False)
        Me.pnChat.ClientArea.ResumeLayout(False)
        Me.pnChat.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.PerformLayout()
        Me.UltraPanel3.ResumeLayout(False)
        Me.pnProgress.ResumeLayout(False)
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6_Fill_Panel.ResumeLayout(False)
        Me.MainFormPanel1.ResumeLayout(False)
        Me.MainFormPanel2.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImdiDockControls1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
