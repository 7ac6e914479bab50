Namespace NETCore.Project.Enums
''' <summary>
''' Rozsah seznamu ukolu (karty Spravce ukolu). Karty formulare pouzivaji kratka jmena: Attached
''' (Ucastnim se) = ukoly, kde je uzivatel v tymu; Watching (Sledovane) = ukoly, ktere sleduje
''' (supervizor, zalozene s kontrolou); MyGroup (Moje skupina) = ukoly jeho skupin mimo predchozi.
''' AllOwned = vse, co uzivatel smi videt.
''' </summary>
Public Enum ListGroupStyle
    AllOwned = 0
    AllAssignedAndCreated = 1
    Attached = 1
    IamSupervisor = 2
    Watching = 2
    IamParticipant = 3
    MyGroup = 3
End Enum
End Namespace
