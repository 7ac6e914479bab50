Namespace NETCore.UserInterface
''' <summary>Seznamove okno: LoadForm nacte (znovu) seznam.</summary>
Public Interface IListForm
    Sub LoadForm()
End Interface
End Namespace
