Namespace NETCore.Users.Enums
''' <summary>
''' Druh osob v seznamu Users.UI.GetList.
''' </summary>
Public Enum UserTypes
    ''' <summary>Vsichni uzivatele i zamestnanci.</summary>
    All = 0
    ''' <summary>Zamestnanci (UZIVATELE.Je_Zamestnanec).</summary>
    Employee = 2
    ''' <summary>Pracovnici: zamestnanci.</summary>
    Pracovnik = Employee
    ''' <summary>Vedouci (nadrizene osoby) jsou zamestnanci.</summary>
    vedouci = Employee
    ''' <summary>Zamestnanci, jako Employee.</summary>
    Zamestnanec = 2
    ''' <summary>Obchodnici (obchodni zastupci): vsechny osoby.</summary>
    Obchodnik = 3
    ''' <summary>Obchodnici, jako Obchodnik.</summary>
    Salesman = 3
    ''' <summary>Obchodni zastupci, jako Obchodnik.</summary>
    ObchodníZástupce = 3
    ''' <summary>Osoby s pokladnou (UZIVATELE.Is_Pokladna).</summary>
    Cashdesk = 4
    ''' <summary>Ridici a kuryri rozvozu (UZIVATELE.Je_Ridic).</summary>
    RidicKurýr = 5
    Pokladník = Cashdesk
    ''' <summary>Vsechny osoby, jako All.</summary>
    Users = All
    Uzivatel = All
    Personal = All
    ''' <summary>Zamestnanci, jako Employee.</summary>
    Zam = Employee
    ''' <summary>Osoby, jako All.</summary>
    Osoba = All
    ''' <summary>Uzivatele programu (vsechny osoby), jako All.</summary>
    InternalUser = All
    ''' <summary>Vsichni zamestnanci, jako Employee.</summary>
    AllEmployees = Employee
    ''' <summary>Podpora (zpetne listy 027): zamestnanci, jako Employee.</summary>
    Support = Employee
    ''' <summary>Vyrizujici nabidky odberateli (036): vsechny osoby, jako All.</summary>
    SupervisorUser = All
    ''' <summary>Ridici rozvozu (tisk paragonu a dobropisu 052), jako RidicKurýr.</summary>
    Ridic = 5
    ''' <summary>Spravci struktury katalogu (022 frmStrukturaSkupina): zamestnanci, jako Employee.</summary>
    Employees = Employee
    ''' <summary>Spravci podskupin (022 frmStrukturaPodskupina): zamestnanci, jako Employee.</summary>
    Manager = Employee
End Enum
End Namespace
