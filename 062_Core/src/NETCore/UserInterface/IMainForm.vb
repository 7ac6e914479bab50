Namespace NETCore.UserInterface
''' <summary>
''' Hlavni okno programu (020 MainForm, MainFormV9), jak ho vidi casti pres MainForm.GetNew.
''' </summary>
Public Interface IMainForm
    ''' <summary>Ukonci zobrazeny prubeh.</summary>
    Sub RaiseProgress()
    Sub RaiseProgress(ByVal Level As ProgressLevel)
    ''' <summary>Zobrazi prubeh Val z Max s textem.</summary>
    Sub RaiseProgress(ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String)
    Sub RaiseProgress(ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String, ByRef Canceled As Boolean, ByVal AllowCancel As Boolean)
    ''' <summary>Nastavi kurzor hlavniho okna (pri nacitani seznamu WaitCursor, pak Default).</summary>
    Sub SetCursor(ByVal c As System.Windows.Forms.Cursor)
    ''' <summary>Otevre formular uvnitr hlavniho okna.</summary>
    Sub AddForm(ByVal f As Ixleza.Controls.IForm)
End Interface
End Namespace
