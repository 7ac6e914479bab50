''' <summary>
''' Declares frmHelEditor, the form that ctlHelp.EditorR shows as a modal dialog.
''' </summary>
Public Class frmHelEditor

End Class
