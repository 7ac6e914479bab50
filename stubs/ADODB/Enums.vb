' Stand-in for the enumerations of the ADODB library (ADO) that the parts pass to Recordset.Open
' and Command.CreateParameter. Some callers pass the bare numbers (Open(sql, con, 2, 3)), so the
' values are the ones those callers use.

Public Enum CursorTypeEnum
    adOpenForwardOnly = 0
    adOpenKeyset = 1
    adOpenDynamic = 2
    adOpenStatic = 3
End Enum

Public Enum LockTypeEnum
    adLockReadOnly = 1
    adLockOptimistic = 3
    adLockBatchOptimistic = 4
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

Public Enum DataTypeEnum
    adVarWChar = 202
End Enum

Public Enum EditModeEnum
    adEditNone = 0
    adEditInProgress = 1
End Enum

Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum
