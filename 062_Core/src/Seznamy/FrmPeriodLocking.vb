''' <summary>
''' Uzávěrka období: uzamčené měsíce (PERIODY_Uzamceni), které čte Periody.Overovani. Nový zámek
''' měsíce (měsíc se zamyká jednou), odemčení smazáním; kdo a kdy zamkl.
''' </summary>
Public Class FrmPeriodLocking
    Inherits SeznamTabulky

    Public Sub New()
        MyBase.New("Uzávěrka období", "Uzamčené měsíce")
        BtnUpravit.Visible = False
        BtnNovy.Text = "Uzamknout"
        BtnSmazat.Text = "Odemknout"
        Caption.AddSearchColumn("Rok", "Obdobi")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT PERIODY_Uzamceni.ID, PERIODY_Uzamceni.Rok, PERIODY_Uzamceni.Mesic, " &
               "convert(nvarchar(2), PERIODY_Uzamceni.Mesic) + N'/' + convert(nvarchar(4), PERIODY_Uzamceni.Rok) AS Obdobi, " &
               "PERIODY_Uzamceni.Datum, v_UZIVATELE_Jmeno.Uzivatel " &
               "FROM PERIODY_Uzamceni LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=PERIODY_Uzamceni.ID_Uzivatel"
    End Function

    Protected Overrides Function Novy() As Boolean
        Dim Predchozi As Date = Today.AddMonths(-1)
        Using f As New FrmUpravaZaznamu("Uzamknout měsíc")
            f.PridatCislo("Rok", "Rok", Predchozi.Year)
            f.PridatCislo("Mesic", "Měsíc", Predchozi.Month)
            f.Kontrola = Function(d)
                             Dim Mesic As Integer = CInt(d.Hodnota("Mesic"))
                             If Mesic < 1 OrElse Mesic > 12 Then Return "Měsíc je 1 až 12."
                             If CInt(d.Hodnota("Rok")) < 1900 OrElse CInt(d.Hodnota("Rok")) > 9999 Then Return "Zadejte rok."
                             If Periody.Overovani.Uzamceno(New Date(CInt(d.Hodnota("Rok")), Mesic, 1)) Then Return "Měsíc už je uzamčen."
                             Return ""
                         End Function
            If Not f.Potvrdit() Then Return False
            Hodnota("INSERT INTO PERIODY_Uzamceni (Rok, Mesic, ID_Uzivatel, Datum) VALUES (@P0, @P1, @P2, getdate())",
                    CInt(f.Hodnota("Rok")), CInt(f.Hodnota("Mesic")), Core.CurrentConnection.mdCurrent.User.ID)
            Return True
        End Using
    End Function

    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        Return Core.NETCore.Database.DeleteRecord("PERIODY_Uzamceni", ID, True)
    End Function

End Class
