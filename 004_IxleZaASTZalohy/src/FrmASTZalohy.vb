Public Class FrmASTZalohy
    ''' <summary>
	''' Vytváří základní instanci formuláře
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
         
		InitializeComponent()
		' Must follow InitializeComponent, which creates AstZalohy1; called earlier it would be
		' Nothing.
		Me.AstZalohy1.Nacist()
	End Sub

End Class
