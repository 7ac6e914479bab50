<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synptic_Sestavy_Vysledky
    Inherits System.Windows.Forms.UserControl

    'UserControl přepisuje metodu Dispose, aby vyčistil seznam komponent.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno pro Návrhář Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LstPole As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    'POZNÁMKA: následující procedura je vyžadována pro Návrhář Windows Form
    'Může být upravována v Návrháři Windows Form.  
    'Neupravovat v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LstPole = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'LstPole
        '
        Me.LstPole.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstPole.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LstPole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPole.FullRowSelect = True
        Me.LstPole.HideSelection = false
        Me.LstPole.Location = New System.Drawing.Point(0, 0)
        Me.LstPole.Name = "LstPole"
        Me.LstPole.Size = New System.Drawing.Size(366, 314)
        Me.LstPole.TabIndex = 298
        Me.LstPole.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Název "
        Me.ColumnHeader1.Width = 231
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Výsledek"
        Me.ColumnHeader2.Width = 117
        '
        'Synptic_Sestavy_Vysledky
        '
        Me.Controls.Add(Me.LstPole)
        Me.Name = "Synptic_Sestavy_Vysledky"
        Me.Size = New System.Drawing.Size(366, 314)
        Me.ResumeLayout(false)

End Sub

End Class
