Namespace NETCore.Project.Enums
''' <summary>
''' Ktere terminy/opakovani ukolu seznam ukazuje: aktivni (nedokoncene), dokoncene nebo vse.
''' VSE a AllTasks jsou jedna hodnota pod dvema jmeny.
''' </summary>
Public Enum ListTermViewType
    Active = 0
    Finished = 1
    VSE = 2
    AllTasks = 2
End Enum
End Namespace
