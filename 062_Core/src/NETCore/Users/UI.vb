Namespace NETCore.Users
''' <summary>
''' Seznamy uzivatelu a overeni hesla prihlaseneho uzivatele.
''' </summary>
Public Class UI

    ''' <summary>
    ''' ID osob daneho druhu serazena podle jmena (v_UZIVATELE_Seznam.Uzivatel). Archivovane
    ''' (UZIVATELE.Archivace=1) a skryte (SystemHidden=1) osoby jsou jen na vyzadani.
    ''' </summary>
    Public Shared Function GetList(ByVal Typ As Enums.UserTypes, ByVal VcetneArchivovanych As Boolean, ByVal VcetneSkrytych As Boolean) As Collection
        Dim Result As New Collection
        Dim cm As New SqlCommand("SELECT S.ID FROM v_UZIVATELE_Seznam S LEFT JOIN UZIVATELE U ON U.ID=S.ID " &
                                 "WHERE (@Typ<>2 OR isnull(S.Je_Zamestnanec,0)=1) AND (@Typ<>4 OR isnull(U.Is_Pokladna,0)=1) AND (@Typ<>5 OR isnull(U.Je_Ridic,0)=1) " &
                                 "AND (@Archiv=1 OR isnull(U.Archivace,0)=0) " &
                                 "AND (@Skryte=1 OR isnull(S.SystemHidden,0)=0) ORDER BY S.Uzivatel", Database.Connection)
        cm.Parameters.AddWithValue("@Typ", CInt(Typ))
        cm.Parameters.AddWithValue("@Archiv", If(VcetneArchivovanych, 1, 0))
        cm.Parameters.AddWithValue("@Skryte", If(VcetneSkrytych, 1, 0))
        Dim dr As SqlDataReader = cm.ExecuteReader
        Try
            While dr.Read
                If Not Result.Contains(CStr(dr("ID"))) Then Result.Add(CInt(dr("ID")), CStr(dr("ID")))
            End While
        Finally
            Database.Close(dr, cm)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Naplni combo osobami daneho druhu (hodnota ID, text jmeno) podle GetList a vybere IDVybrany. S
    ''' PrazdnaPolozka je na zacatku polozka -1.
    ''' </summary>
    Public Shared Sub FillListOfUsers(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDVybrany As Integer, ByVal Typ As Enums.UserTypes, ByVal VcetneArchivovanych As Boolean, ByVal VcetneSkrytych As Boolean, ByVal PrazdnaPolozka As Boolean)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, " ")
        For Each ID As Integer In GetList(Typ, VcetneArchivovanych, VcetneSkrytych)
            Cbo.Items.Add(ID, User.JmenoUzivatele(ID, ""))
        Next
        Cbo.Value = IDVybrany
    End Sub

    ''' <summary>
    ''' Osoby daneho druhu (ID, jmeno) podle GetList. S JenZadany jen osoba IDUzivatel; s
    ''' VcetneZadaneho je v seznamu IDUzivatel, i kdyz do druhu nepatri; s PrazdnaPolozka je na
    ''' zacatku polozka -1.
    ''' </summary>
    Public Shared Function GetListOfUsers(ByVal IDUzivatel As Integer, ByVal Typ As Enums.UserTypes, ByVal VcetneArchivovanych As Boolean, ByVal VcetneSkrytych As Boolean, ByVal VcetneZadaneho As Boolean, ByVal PrazdnaPolozka As Boolean, ByVal JenZadany As Boolean) As SortedList(Of Integer, String)
        Dim Result As New SortedList(Of Integer, String)
        If PrazdnaPolozka Then Result.Add(-1, " ")
        If JenZadany Then
            If IDUzivatel > 0 Then Result.Add(IDUzivatel, User.JmenoUzivatele(IDUzivatel, ""))
            Return Result
        End If
        For Each ID As Integer In GetList(Typ, VcetneArchivovanych, VcetneSkrytych)
            Result(ID) = User.JmenoUzivatele(ID, "")
        Next
        If VcetneZadaneho AndAlso IDUzivatel > 0 AndAlso Not Result.ContainsKey(IDUzivatel) Then Result.Add(IDUzivatel, User.JmenoUzivatele(IDUzivatel, ""))
        Return Result
    End Function

    ''' <summary>
    ''' Okno s vyberem osoby daneho druhu (podle GetList), vybrana je IDVybrany; vraci ID vybrane
    ''' osoby, nebo -1 pri zruseni.
    ''' </summary>
    Public Shared Function List(ByVal IDVybrany As Integer, ByVal Typ As Enums.UserTypes, ByVal VcetneArchivovanych As Boolean, ByVal VcetneSkrytych As Boolean) As Integer
        Using f As New Form, l As New ListBox, ok As New Button, storno As New Button
            f.Text = "Výběr osoby" : f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.StartPosition = FormStartPosition.CenterScreen : f.ClientSize = New Size(300, 330)
            f.MinimizeBox = False : f.MaximizeBox = False
            l.SetBounds(10, 10, 280, 280) : l.DisplayMember = "Value" : l.ValueMember = "Key"
            For Each ID As Integer In GetList(Typ, VcetneArchivovanych, VcetneSkrytych)
                l.Items.Add(New KeyValuePair(Of Integer, String)(ID, User.JmenoUzivatele(ID, "")))
                If ID = IDVybrany Then l.SelectedIndex = l.Items.Count - 1
            Next
            ok.Text = "OK" : ok.DialogResult = DialogResult.OK : ok.SetBounds(130, 300, 75, 23)
            storno.Text = "Storno" : storno.DialogResult = DialogResult.Cancel : storno.SetBounds(215, 300, 75, 23)
            f.Controls.AddRange(New Control() {l, ok, storno})
            f.AcceptButton = ok : f.CancelButton = storno
            If f.ShowDialog <> DialogResult.OK OrElse l.SelectedItem Is Nothing Then Return -1
            Return CType(l.SelectedItem, KeyValuePair(Of Integer, String)).Key
        End Using
    End Function

    ''' <summary>
    ''' Zepta se prihlaseneho uzivatele na heslo; True, kdyz zadane heslo souhlasi s jeho uctem
    ''' (UZIVATELE_Ucty.Heslo).
    ''' </summary>
    Public Shared Function ConfirmPasswordDialog() As Boolean
        Dim Heslo As String = Nothing
        Using f As New Form, t As New TextBox, ok As New Button, storno As New Button
            f.Text = "Potvrzení heslem" : f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.StartPosition = FormStartPosition.CenterScreen : f.ClientSize = New Size(260, 70)
            f.MinimizeBox = False : f.MaximizeBox = False
            t.UseSystemPasswordChar = True : t.SetBounds(10, 10, 240, 20)
            ok.Text = "OK" : ok.DialogResult = DialogResult.OK : ok.SetBounds(90, 40, 75, 23)
            storno.Text = "Storno" : storno.DialogResult = DialogResult.Cancel : storno.SetBounds(175, 40, 75, 23)
            f.Controls.AddRange(New Control() {t, ok, storno})
            f.AcceptButton = ok : f.CancelButton = storno
            If f.ShowDialog <> DialogResult.OK Then Return False
            Heslo = t.Text
        End Using
        Return CInt(Database.Scalar("SELECT count(*) FROM UZIVATELE_Ucty WHERE ID_Uzivatel=@ID AND isnull(Heslo,'')=@Heslo", "@ID", CurrentConnection.mdCurrent.User.ID, "@Heslo", Heslo)) > 0
    End Function

    ''' <summary>Okno s vyberem uzivatele (v_UZIVATELE_Seznam); vraci jeho ID, nebo -1 pri zruseni.</summary>
    Public Shared Function List() As Integer
        Return PriceAreas.UI.Vyber(Ixleza.Controls.TSaver.TranslateObject("Uživatelé"), "SELECT ID, Uzivatel FROM v_UZIVATELE_Seznam ORDER BY Uzivatel", -1)
    End Function


    ''' <summary>Uzivatele strediska IDStredisko, kterym patri zpravy daneho druhu (053 prevzeti polozek e-shopu skladniky).</summary>
    Public Shared Function GetMessageRecipientsByBranch(ByVal IDStredisko As Integer, ByVal Druh As Communicator.Enums.MessageType) As List(Of Integer)
        Return Global.Core.Shared.Uzivatele.UI.GetMessageRecipientsByBranch(IDStredisko)
    End Function
    ''' <summary>Naplni combo osobami daneho druhu bez archivovanych a skrytych, bez prazdne polozky (tisk paragonu 052).</summary>
    Public Shared Sub FillListOfUsers(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDVybrany As Integer, ByVal Typ As Enums.UserTypes)
        FillListOfUsers(Cbo, IDVybrany, Typ, False, False, False)
    End Sub

End Class
End Namespace
