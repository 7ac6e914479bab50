Namespace Kalendar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AX_KalendarRok
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AX_KalendarDny1 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny12 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny11 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny10 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny9 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny8 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny7 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny6 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny5 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny4 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny3 As AX_KalendarDny
    Friend WithEvents AX_KalendarDny2 As AX_KalendarDny

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AX_KalendarDny1 = New AX_KalendarDny
        Me.AX_KalendarDny12 = New AX_KalendarDny
        Me.AX_KalendarDny11 = New AX_KalendarDny
        Me.AX_KalendarDny10 = New AX_KalendarDny
        Me.AX_KalendarDny9 = New AX_KalendarDny
        Me.AX_KalendarDny8 = New AX_KalendarDny
        Me.AX_KalendarDny7 = New AX_KalendarDny
        Me.AX_KalendarDny6 = New AX_KalendarDny
        Me.AX_KalendarDny5 = New AX_KalendarDny
        Me.AX_KalendarDny4 = New AX_KalendarDny
        Me.AX_KalendarDny3 = New AX_KalendarDny
        Me.AX_KalendarDny2 = New AX_KalendarDny
        Me.SuspendLayout()
        '
        'AX_KalendarDny1
        '
        Me.AX_KalendarDny1.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny1.Location = New System.Drawing.Point(0, 0)
        Me.AX_KalendarDny1.Name = "AX_KalendarDny1"
        Me.AX_KalendarDny1.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny1.TabIndex = 24
        Me.AX_KalendarDny1.Tag = "ax;1"
        '
        'AX_KalendarDny12
        '
        Me.AX_KalendarDny12.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny12.Location = New System.Drawing.Point(564, 352)
        Me.AX_KalendarDny12.Name = "AX_KalendarDny12"
        Me.AX_KalendarDny12.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny12.TabIndex = 23
        Me.AX_KalendarDny12.Tag = "ax;12"
        '
        'AX_KalendarDny11
        '
        Me.AX_KalendarDny11.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny11.Location = New System.Drawing.Point(376, 352)
        Me.AX_KalendarDny11.Name = "AX_KalendarDny11"
        Me.AX_KalendarDny11.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny11.TabIndex = 22
        Me.AX_KalendarDny11.Tag = "ax;11"
        '
        'AX_KalendarDny10
        '
        Me.AX_KalendarDny10.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny10.Location = New System.Drawing.Point(188, 352)
        Me.AX_KalendarDny10.Name = "AX_KalendarDny10"
        Me.AX_KalendarDny10.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny10.TabIndex = 21
        Me.AX_KalendarDny10.Tag = "ax;10"
        '
        'AX_KalendarDny9
        '
        Me.AX_KalendarDny9.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny9.Location = New System.Drawing.Point(0, 352)
        Me.AX_KalendarDny9.Name = "AX_KalendarDny9"
        Me.AX_KalendarDny9.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny9.TabIndex = 20
        Me.AX_KalendarDny9.Tag = "ax;9"
        '
        'AX_KalendarDny8
        '
        Me.AX_KalendarDny8.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny8.Location = New System.Drawing.Point(564, 176)
        Me.AX_KalendarDny8.Name = "AX_KalendarDny8"
        Me.AX_KalendarDny8.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny8.TabIndex = 19
        Me.AX_KalendarDny8.Tag = "ax;8"
        '
        'AX_KalendarDny7
        '
        Me.AX_KalendarDny7.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny7.Location = New System.Drawing.Point(376, 176)
        Me.AX_KalendarDny7.Name = "AX_KalendarDny7"
        Me.AX_KalendarDny7.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny7.TabIndex = 18
        Me.AX_KalendarDny7.Tag = "ax;7"
        '
        'AX_KalendarDny6
        '
        Me.AX_KalendarDny6.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny6.Location = New System.Drawing.Point(188, 176)
        Me.AX_KalendarDny6.Name = "AX_KalendarDny6"
        Me.AX_KalendarDny6.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny6.TabIndex = 17
        Me.AX_KalendarDny6.Tag = "ax;6"
        '
        'AX_KalendarDny5
        '
        Me.AX_KalendarDny5.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny5.Location = New System.Drawing.Point(0, 176)
        Me.AX_KalendarDny5.Name = "AX_KalendarDny5"
        Me.AX_KalendarDny5.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny5.TabIndex = 16
        Me.AX_KalendarDny5.Tag = "ax;5"
        '
        'AX_KalendarDny4
        '
        Me.AX_KalendarDny4.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny4.Location = New System.Drawing.Point(564, 0)
        Me.AX_KalendarDny4.Name = "AX_KalendarDny4"
        Me.AX_KalendarDny4.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny4.TabIndex = 15
        Me.AX_KalendarDny4.Tag = "ax;4"
        '
        'AX_KalendarDny3
        '
        Me.AX_KalendarDny3.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny3.Location = New System.Drawing.Point(376, 0)
        Me.AX_KalendarDny3.Name = "AX_KalendarDny3"
        Me.AX_KalendarDny3.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny3.TabIndex = 14
        Me.AX_KalendarDny3.Tag = "ax;3"
        '
        'AX_KalendarDny2
        '
        Me.AX_KalendarDny2.BackColor = System.Drawing.Color.White
        Me.AX_KalendarDny2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AX_KalendarDny2.Location = New System.Drawing.Point(188, 0)
        Me.AX_KalendarDny2.Name = "AX_KalendarDny2"
        Me.AX_KalendarDny2.Size = New System.Drawing.Size(180, 168)
        Me.AX_KalendarDny2.TabIndex = 13
        Me.AX_KalendarDny2.Tag = "ax;2"
        '
        'AX_KalendarRok
        '
        Me.Controls.Add(Me.AX_KalendarDny1)
        Me.Controls.Add(Me.AX_KalendarDny12)
        Me.Controls.Add(Me.AX_KalendarDny11)
        Me.Controls.Add(Me.AX_KalendarDny10)
        Me.Controls.Add(Me.AX_KalendarDny9)
        Me.Controls.Add(Me.AX_KalendarDny8)
        Me.Controls.Add(Me.AX_KalendarDny7)
        Me.Controls.Add(Me.AX_KalendarDny6)
        Me.Controls.Add(Me.AX_KalendarDny5)
        Me.Controls.Add(Me.AX_KalendarDny4)
        Me.Controls.Add(Me.AX_KalendarDny3)
        Me.Controls.Add(Me.AX_KalendarDny2)
        Me.Name = "AX_KalendarRok"
        Me.Size = New System.Drawing.Size(744, 520)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
