Namespace NETCore.Users.Enums
''' <summary>
''' Druh osob v seznamu Users.UI.GetList.
''' </summary>
Public Enum UserTypes
    ''' <summary>Zamestnanci (UZIVATELE.Je_Zamestnanec).</summary>
    Employee = 2
    ''' <summary>Pracovnici: zamestnanci.</summary>
    Pracovnik = Employee
    ''' <summary>Vsechny osoby.</summary>
    All = 0
End Enum
End Namespace
