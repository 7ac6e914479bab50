Namespace Enums
''' <summary>
''' Pevne druhy prace dne v pracovnich vykazech (PRACOVNIVYKAZY_DruhPrace.ID), ktere nabizi
''' kontextova nabidka ukolovych listu. Neni = den bez druhu prace.
''' </summary>
Public Enum DruhPrace
    Neni = -1
    SluzebniCesta = 1
    Dovolena = 2
    Nemocenska = 3
    Paragraf = 4
    Nahradni = 5
    Svatek = 6
    Osetrovne = 7
End Enum
End Namespace
