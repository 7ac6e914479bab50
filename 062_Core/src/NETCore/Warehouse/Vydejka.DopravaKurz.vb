' Creates a dispatch note with a given transport service and date, and reads or writes its
' foreign-currency rate. Create works like the other Create overload. It uses the passed Datum
' instead of now and writes ID_Doprava instead of Datum_Expedice.
Namespace NETCore.Warehouse
Partial Public Class Vydejka
    ''' <summary>
    ''' Zalozi vydejku (napr. dodaci list odberateli pri refakturaci) s dopravni sluzbou IDDoprava a
    ''' datem Datum; vraci jeji ID (-1 pri chybe).
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDOdberatel As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, ByVal Datum As Date,
                                  ByVal Druh As Enums.DruhVydeje, ByVal IDSklad As Integer, ByVal Prevod As Boolean, ByVal IDObjednavka As Integer, ByVal Options As CreateOptions) As Integer
        ' Prevod picks the stock movement kind: True records a transfer out of the warehouse,
        ' False an ordinary issue.
        Dim ID As Integer = Prijemka.Zalozit(If(Prevod, Enums.DruhPohybu.PrevodZeSkladu, Enums.DruhPohybu.Vydej), Session, IDOdberatel, IDPrijemce, -1, Druh, IDSklad, IDObjednavka, Datum)
        ' A non-positive ID skips every follow-up write and is returned unchanged.
        If ID > 0 Then
            IDDoklad(ID) = -1
            ' This sets the customer's currency and sell rate, so Kurz reads that rate until it is
            ' written.
            ZapsatMenuAUhradu(ID, IDOdberatel)
            Database.Execute("UPDATE DOKLADY_Prijemky SET ID_Doprava=@Doprava WHERE ID=@ID", "@Doprava", IDDoprava, "@ID", ID)
        End If
        Return ID
    End Function

    ''' <summary>Kurz cizi meny vydejky (DOKLADY_Prijemky.Kurz).</summary>
    Public Shared Property Kurz(ByVal ID As Integer) As Double
        Get
            ' Appending "" gives cSysnum a string even when the column is DBNull.
            Return Database.cSysnum(Hodnota("Kurz", ID) & "")
        End Get
        Set(ByVal value As Double)
            ' Only the rate is written here. PrepocetPolozekKurzem is the method that also
            ' recalculates item amounts.
            Database.Execute("UPDATE DOKLADY_Prijemky SET Kurz=@Kurz WHERE ID=@ID", "@Kurz", value, "@ID", ID)
        End Set
    End Property
End Class
End Namespace
