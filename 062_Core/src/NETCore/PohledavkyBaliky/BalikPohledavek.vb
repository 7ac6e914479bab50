Namespace NETCore.PohledavkyBaliky
''' <summary>
''' Baliky pohledavek (DOKLADY_Pohledavky_Baliky): vydane faktury partnera svazane s balikem pres
''' DOKLADY.ID_Pohledavka, castky baliku, stav podle jeho reseni (DOKLADY_Pohledavky_Reseni) a
''' automaticke zakladani baliku podle postupu v DOKLADY_Pohledavky_Automat. Okno baliku drzi cast
''' Pohledavky (042), ktera ho pri startu preda pres SetNew.
''' </summary>
Public Class BalikPohledavek
    Private Shared iInterface As IxlezaInterface_BalikPohledavek = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_BalikPohledavek)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_BalikPohledavek
        Return iInterface
    End Function

    Private Shared Function Prikaz(ByVal Sql As String, ByVal ID As Integer) As Object
        Return Database.Scalar(Sql, "@ID", ID)
    End Function

    ''' <summary>Odstrani balik ID s jeho resenimi; jeho doklady z baliku uvolni. False pri chybe.</summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Try
            Prikaz("UPDATE DOKLADY SET ID_Pohledavka=NULL WHERE ID_Pohledavka=@ID; DELETE FROM DOKLADY_Pohledavky_Reseni WHERE ID_Pohledavka=@ID; DELETE FROM DOKLADY_Pohledavky_Baliky WHERE ID=@ID", ID)
            Return True
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        End Try
    End Function

    ''' <summary>Zaradi doklady do baliku ID.</summary>
    Public Shared Sub AddItems(ByVal ID As Integer, ByVal Doklady As List(Of Integer))
        For Each IDDoklad As Integer In Doklady
            Database.Execute("UPDATE DOKLADY SET ID_Pohledavka=@ID WHERE ID=@Doklad", "@ID", ID, "@Doklad", IDDoklad)
        Next
    End Sub

    ''' <summary>Vyradi doklad IDDoklad z jeho baliku.</summary>
    Public Shared Sub RemoveItem(ByVal IDDoklad As Integer)
        Prikaz("UPDATE DOKLADY SET ID_Pohledavka=NULL WHERE ID=@ID", IDDoklad)
    End Sub

    ''' <summary>Pocet dokladu a celkova castka baliku ID (soucet castek jeho dokladu).</summary>
    Public Shared Sub UpdateValue(ByVal ID As Integer)
        Prikaz("UPDATE DOKLADY_Pohledavky_Baliky SET PocetDokladu=(SELECT count(*) FROM DOKLADY WHERE ID_Pohledavka=@ID), " &
               "Castka_Celkova=(SELECT isnull(sum(Castka),0) FROM DOKLADY WHERE ID_Pohledavka=@ID), Datum_Aktualizace=getdate() WHERE ID=@ID", ID)
    End Sub

    ''' <summary>Uhrazena castka baliku ID (soucet uhrad jeho dokladu).</summary>
    Public Shared Sub UpdateValuePayed(ByVal ID As Integer)
        Prikaz("UPDATE DOKLADY_Pohledavky_Baliky SET Castka_Uhrazeno=(SELECT isnull(sum(U.Castka),0) FROM DOKLADY_Uhrady U INNER JOIN DOKLADY D ON D.ID=U.ID_Doklad WHERE D.ID_Pohledavka=@ID), " &
               "Datum_Aktualizace=getdate() WHERE ID=@ID", ID)
    End Sub

    ''' <summary>
    ''' Stav baliku ID podle jeho reseni: pocet jednani, posledni zadana akce, posledni splnena
    ''' akce a dalsi nesplneny ukol (nejdrivejsi).
    ''' </summary>
    Public Shared Sub UpdateState(ByVal ID As Integer)
        Prikaz("UPDATE DOKLADY_Pohledavky_Baliky SET " &
               "PocetJednani=(SELECT count(*) FROM DOKLADY_Pohledavky_Reseni WHERE ID_Pohledavka=@ID), " &
               "ID_PosledniAkce=(SELECT TOP 1 ID_Reseni FROM DOKLADY_Pohledavky_Reseni WHERE ID_Pohledavka=@ID ORDER BY Datum DESC, ID DESC), " &
               "ID_PosledniAkce_Provedena=(SELECT TOP 1 ID_Reseni FROM DOKLADY_Pohledavky_Reseni WHERE ID_Pohledavka=@ID AND Je_Splneno=1 ORDER BY Datum DESC, ID DESC), " &
               "ID_PosledniReseni=(SELECT TOP 1 ID FROM DOKLADY_Pohledavky_Reseni WHERE ID_Pohledavka=@ID AND isnull(Je_Splneno,0)<>1 ORDER BY Datum, ID), " &
               "Datum_Aktualizace=getdate() WHERE ID=@ID", ID)
    End Sub

    ''' <summary>
    ''' Zalozi baliky pohledavek pro relaci Session: kazdy partner s neuhrazenymi vydanymi fakturami
    ''' po splatnosti, ktere jeste nejsou v baliku, dostane balik s temito fakturami a naplanovane
    ''' kroky automatu (DOKLADY_Pohledavky_Automat podle SortIndex; TypCekani 1 ceka DobaCekani dni
    ''' od zalozeni baliku, 2 od predchoziho kroku). ShowProgress hlasi prubeh hlavnimu oknu.
    ''' Vraci pocet zalozenych baliku.
    ''' </summary>
    Public Shared Function CreateAutomatic(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ShowProgress As Boolean) As Integer
        Dim Faktury As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT ID, ID_Kontakt FROM DOKLADY WHERE ID_TypDokladu=2 AND isnull(ID_Pohledavka,-1)<1 AND isnull(Je_Uhrazeno,0)=0 AND isnull(Je_Storno,0)=0 " &
                                     "AND Datum_Splatnost<@Dnes AND isnull(ID_Kontakt,-1)>0 ORDER BY ID_Kontakt, ID", cn)
            cm.Parameters.AddWithValue("@Dnes", Core.DateTime.ServerDateTime.ServerDate.Date)
            Faktury.Load(cm.ExecuteReader)
        End Using
        Dim Kroky As New DataTable
        Using cn As SqlConnection = Database.Connection
            Kroky.Load(New SqlCommand("SELECT ID_Reseni, DobaCekani, TypCekani FROM DOKLADY_Pohledavky_Automat ORDER BY SortIndex, ID", cn).ExecuteReader)
        End Using
        Dim Partneri As List(Of Integer) = Faktury.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID_Kontakt"))).Distinct.ToList
        Dim i As Integer
        For Each IDPartner As Integer In Partneri
            If ShowProgress Then UserInterface.MainForm.GetNew.RaiseProgress(Partneri.Count, i, "Zakládání balíků pohledávek...")
            i += 1
            Dim ID As Integer = Database.NewID("DOKLADY_Pohledavky_Baliky")
            Dim Dnes As Date = Core.DateTime.ServerDateTime.ServerDate
            Dim cm As New SqlCommand("UPDATE DOKLADY_Pohledavky_Baliky SET Cislo=@Cislo, ID_Partner=@Partner, ID_Zavedl=@Uzivatel, ID_Resitel=@Uzivatel, Datum=@Dnes, " &
                                     "ID_Stredisko=@Stredisko, ID_Provozovna=@Provozovna, ID_Mena=@Mena WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Cislo", DocumentSeries.Series.GetFinalSeries(Session, DocumentSeries.Enums.DocumentType.PohledavkyPB).Number)
                cm.Parameters.AddWithValue("@Partner", IDPartner)
                cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
                cm.Parameters.AddWithValue("@Dnes", Dnes)
                cm.Parameters.AddWithValue("@Stredisko", Session.IDStredisko)
                cm.Parameters.AddWithValue("@Provozovna", CurrentConnection.mdCurrent.IDProvozovna)
                cm.Parameters.AddWithValue("@Mena", Setting.SettingForMenaKurz.HlavniObchodniMena)
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
            AddItems(ID, Faktury.Rows.Cast(Of DataRow).Where(Function(r) CInt(r("ID_Kontakt")) = IDPartner).Select(Function(r) CInt(r("ID"))).ToList)
            Dim Termin As Date = Dnes
            For Each k As DataRow In Kroky.Rows
                Dim Od As Date = If(Val(k("TypCekani") & "") = 1, Dnes, Termin)
                Termin = Od.AddDays(Val(k("DobaCekani") & ""))
                Database.Execute("INSERT INTO DOKLADY_Pohledavky_Reseni (ID_Pohledavka, ID_Reseni, ID_Uzivatel, Je_Splneno, Datum, Datum_Zavedeni) VALUES (@ID, @Reseni, -1, 0, @Datum, getdate())", "@ID", ID, "@Reseni", CInt(Val(k("ID_Reseni") & "")), "@Datum", Termin)
            Next
            UpdateValue(ID)
            UpdateValuePayed(ID)
            UpdateState(ID)
        Next
        If ShowProgress Then UserInterface.MainForm.GetNew.RaiseProgress()
        Return Partneri.Count
    End Function

End Class
End Namespace
