''' <summary>
''' Uzávěrka období: uzamčené měsíce (PERIODY_Uzamceni), které čte Periody.Overovani. Nový zámek
''' měsíce (měsíc se zamyká jednou), odemčení smazáním; kdo a kdy zamkl.
''' </summary>
Public Class FrmPeriodLocking
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Uzávěrka období", "Uzamčené měsíce")
        BtnNovy.Text = "Uzamknout"
        BtnOdstranit.Text = "Odemknout"
        ' Search matches the unpadded "month/year" text that Dotaz builds as Obdobi.
        IxlezaCaption1.AddSearchColumn("Rok", "Obdobi")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT PERIODY_Uzamceni.ID, PERIODY_Uzamceni.Rok, PERIODY_Uzamceni.Mesic, " &
               "convert(nvarchar(2), PERIODY_Uzamceni.Mesic) + N'/' + convert(nvarchar(4), PERIODY_Uzamceni.Rok) AS Obdobi, " &
               "PERIODY_Uzamceni.Datum, v_UZIVATELE_Jmeno.Uzivatel " &
               "FROM PERIODY_Uzamceni LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=PERIODY_Uzamceni.ID_Uzivatel"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Rok", "Rok", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Mesic", "Měsíc", EditorZaznamu.TypPole.Cislo)}
    End Function

    ''' <summary>
    ''' Returning False makes existing locks read-only. A lock can only be added, or removed by
    ''' deletion.
    ''' </summary>
    Protected Overrides ReadOnly Property LzeUpravit As Boolean
        Get
            Return False
        End Get
    End Property

    Protected Overrides Function Editor(ByVal ID As Integer) As EditorZaznamu
        ' The default is the previous month. AddMonths crosses the year boundary, so any day in
        ' January proposes December of the year before.
        Dim Predchozi As Date = Today.AddMonths(-1)
        Dim f As New EditorZaznamu("Uzamknout měsíc", Pole(), New Dictionary(Of String, Object) From {{"Rok", Predchozi.Year}, {"Mesic", Predchozi.Month}})
        ' The checks run in order. The month range comes first and the year range second, so New
        ' Date is only built from valid parts. The lock lookup then refuses a second lock on the
        ' same month.
        f.Kontrola = Function(d)
                         Dim Mesic As Integer = CInt(Val(d.Hodnoty("Mesic") & ""))
                         If Mesic < 1 OrElse Mesic > 12 Then Return "Měsíc je 1 až 12."
                         Dim Rok As Integer = CInt(Val(d.Hodnoty("Rok") & ""))
                         ' The upper bound of 9999 matches the largest year a Date can hold.
                         If Rok < 1900 OrElse Rok > 9999 Then Return "Zadejte rok."
                         If Periody.Overovani.Uzamceno(New Date(Rok, Mesic, 1)) Then Return "Měsíc už je uzamčen."
                         Return ""
                     End Function
        Return f
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' The lock records the logged-in user and the server time from getdate(). The CInt calls
        ' take values that Kontrola has already range-checked.
        Prikaz("INSERT INTO PERIODY_Uzamceni (Rok, Mesic, ID_Uzivatel, Datum) VALUES (@P0, @P1, @P2, getdate())",
               CInt(h("Rok")), CInt(h("Mesic")), Core.CurrentConnection.mdCurrent.User.ID)
        Return True
    End Function

    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        Return Core.NETCore.Database.DeleteRecord("PERIODY_Uzamceni", ID, True)
    End Function

End Class
