<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Sestavy_Sloupce
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LstPole As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LstPole = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'LstPole
        '
        Me.LstPole.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstPole.CheckBoxes = True
        Me.LstPole.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstPole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPole.FullRowSelect = True
        Me.LstPole.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstPole.HideSelection = False
        Me.LstPole.Location = New System.Drawing.Point(0, 0)
        Me.LstPole.Name = "LstPole"
        Me.LstPole.Size = New System.Drawing.Size(424, 328)
        Me.LstPole.TabIndex = 297
        Me.LstPole.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Název sloupce"
        Me.ColumnHeader1.Width = 298
        '
        'Synaptic_Sestavy_Sloupce
        '
        Me.Controls.Add(Me.LstPole)
        Me.Name = "Synaptic_Sestavy_Sloupce"
        Me.Size = New System.Drawing.Size(424, 328)
        Me.ResumeLayout(False)

    End Sub
End Class
