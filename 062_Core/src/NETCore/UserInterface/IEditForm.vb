Namespace NETCore.UserInterface
''' <summary>
''' Editacni okno (karta, dialog): nacteni, kontrola a ulozeni zaznamu; DeleteOnCancelNew odstrani
''' novy zaznam, ktery uzivatel zrusil.
''' </summary>
Public Interface IEditForm
    Sub LoadForm()
    Sub SaveForm()
    Function ValidateForm() As Boolean
    Sub DeleteOnCancelNew()
End Interface
End Namespace
