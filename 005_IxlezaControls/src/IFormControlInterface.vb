''' <summary>
''' Implementers take an IForm by reference and a DialogResult through ChildClose.
''' </summary>
Public Interface IFormControlInterface

    Sub ChildClose(ByRef f As IForm, ByVal r As System.Windows.Forms.DialogResult)

End Interface
