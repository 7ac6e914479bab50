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
    ''' <summary>Otevre modul (okno) hlavni nabidky podle klice nabidky (shared/jobs.md).</summary>
    Sub RunModule(ByVal Key As String)
    Sub RunModule(ByVal Key As String, ByVal NewWindow As Boolean)
    ''' <summary>Aktivuje otevrene okno daneho typu.</summary>
    Sub ActivateForm(ByVal Type As Type)
    Function ExistsFormType(ByVal Type As Type) As Boolean
    ''' <summary>Prerusi prave bezici operaci (prubeh s moznosti zruseni).</summary>
    Sub CancelCurrentOperation()
    ''' <summary>Hlavni nabidka okna.</summary>
    ReadOnly Property GetMenuTree As Ixleza.Controls.IExplorerBar
    ''' <summary>Kroky startu (020 IxlezaAppFramework.LogIn) po vytvoreni okna.</summary>
    Sub Load_HlavniNabidka()
    Sub Load_StrediskaSklady()
    Sub Load_VisualStyles()
    Sub Load_Favorites()
    Sub Load_InterfaceSetting()
    Sub Load_Communicator()
    Sub Load_Welcome()
End Interface
End Namespace
