Namespace Enums
    ''' <summary>
    ''' Starts at 1, so a zero default value matches neither mode.
    ''' </summary>
    Public Enum OpenModeList
        _New = 1
        _Edit = 2
        ' Names that the parts use for the same modes.
        [New] = _New
        Insert_New_Row = _New
        Update = _Edit
        AddNew = _New
        ' Names the parts' forms use for the same two modes.
        Add = 1
        AddMode = 1
        NewDoc = 1
        SaveNew = 1
        EditNew = 1
        acAdd = 1
        novy_zaznam = 1
        Vkladani_dokladu = 1
        Edit = 2
        EditMode = 2
        acEdit = 2
        editovat_zaznam = 2
        pouzePreferovat = 2
        NewT = _New
        NewRecord = _New
        EditT = _Edit
        EditRecord = _Edit
        Adding = _New
        Updating = _Edit
        CheckAccess = _Edit
        EditOpenMode = _Edit
        ReadOnlyMode = 3
        oclAdd = _New
        oclEdit = _Edit
        Editace = _Edit
        ' Karta skupiny 022 (ctlOEList, frmOE).
        Create = _New
        ' Parovaci pravidlo IOS (008 ctlPravidlaParovaci): novy zaznam.
        InsertMode = _New
    End Enum
End Namespace
