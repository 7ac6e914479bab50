Namespace NETCore.Manager.Enums
''' <summary>Stav polozky kosiku (SKLAD_Kosik.OzveSe): bezna polozka, odlozena (ozve se), odmitnuta.</summary>
Public Enum BasketOperation
    Normal = 0
    Modified = 1
    Rejected = 2
    ' Rezervace dodavatele (008 frmRezervaceDodavatel): polozka ceka na odpoved (ozve se), rezervace v kosiku a prosla rezervace.
    WaitForAnswer = Modified
    BasketReservation = 160
    ReservationExpired = 161
End Enum
End Namespace
