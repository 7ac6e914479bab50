Namespace IO.Files.Enums
''' <summary>
''' Druh objektu manazeru souboru (FILES a FILES_Slozky): soubor (Typ 1 v seznamu souboru),
''' slozka (Typ 2) nebo zastupce. Mnozne a starsi nazvy stoji za tytez hodnoty.
''' </summary>
Public Enum ObjectTypes
    File = 1
    Folder = 2
    Shortcut = 3
    Directory = 4
    Profile = 5
    FILES = File
    FOLDERS = Folder
    FolderRecord = Folder
    LINKS = Shortcut
End Enum
End Namespace
