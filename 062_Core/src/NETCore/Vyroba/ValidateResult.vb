Namespace NETCore.Vyroba
''' <summary>Vysledek kontroly vyroby (Produce.ValidateProduce): stav a jednotkova cena vyrobku.</summary>
Public Class ValidateResult
    Public Enum ValidateStates
        StateOK = 0
        ''' <summary>Skupina vyrobku nema produkt sveho primarniho dodavatele, na ktery by se prijala.</summary>
        ErrNoPrimarySupplier = 1
        ''' <summary>Nektery dil neni ve skladu v dispozici v potrebnem mnozstvi.</summary>
        ErrSkladMissing = 2
        ''' <summary>Neni vyrobek, mnozstvi nebo kusovnik.</summary>
        ErrOther = 3
    End Enum

    Public Property State As ValidateStates = ValidateStates.ErrOther
    Public Property UnitPrice As Double
End Class
End Namespace
