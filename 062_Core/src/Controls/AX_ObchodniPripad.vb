''' <summary>
''' Vazba na obchodni pripad (PRIPADY): cislo a datum vybraneho pripadu s tlacitky vybrat a zrusit.
''' Zalozit ani otevrit pripad odtud nelze, dokud Core nema rozhrani k oknum obchodnich pripadu;
''' View_AddButton a View_EditButton se proto jen pamatuji.
''' </summary>
Public Class AX_ObchodniPripad
    Inherits AX_Vazba

    Public Enum AXFormat
        Classic = 0
        Souvislý = 1
        LabelLink = 1
        Full = 2
        Popup = 3
        LabeButtons = 4
        [ReadOnly] = 5
        CisloNazev = 6
        CC_TT = 7
        OnlyButtons = LabeButtons
        Text = 8
        Text_Cislo = 9
        StandartxP3only = 10
        ' Jak ho jmenuje editor polozky ceniny (009).
        Spares = Classic
    End Enum

    ''' <summary>Uzivatel vybral (nebo zrusil, ID -1) obchodni pripad.</summary>
    Public Event SelectPripad(ByVal ID As Integer)

    Public Property Format As AXFormat
    ''' <summary>Partner, jehoz pripady se nabizeji; -1 vsichni.</summary>
    Public Property IDKontakt As Integer = -1
    Public Property View_AddButton As Boolean
    Public Property View_EditButton As Boolean

    ''' <summary>ID vybraneho pripadu; -1 (i 0) zadny.</summary>
    Public Property IDPripad As Integer
        Get
            Return IDVazba
        End Get
        Set(ByVal value As Integer)
            IDVazba = value
        End Set
    End Property

    Protected Overrides Function Popis(ByVal ID As Integer) As String
        Dim Cislo As Object = NETCore.Database.Scalar("SELECT Cislo FROM PRIPADY WHERE ID=@ID", "@ID", ID)
        If Cislo Is Nothing Then Return Nothing
        Return Trim(Cislo & "")
    End Function

    ''' <summary>Nabidne pripady partnera IDKontakt (vsechny, je-li -1).</summary>
    Protected Overrides Function Vyber() As Integer
        Return VyberRadek("Výběr obchodního případu", 420, NETCore.Database.Tabulka("SELECT ID, Cislo, Datum FROM PRIPADY WHERE @IDKontakt=-1 OR ID_Kontakt=@IDKontakt ORDER BY Datum DESC", "@IDKontakt", IDKontakt))
    End Function

    Protected Overrides Sub Vybrano(ByVal ID As Integer)
        MyBase.Vybrano(ID)
        RaiseEvent SelectPripad(IDVazba)
    End Sub
End Class
