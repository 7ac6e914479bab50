' Handles manual entries in the UCTO_Denik journal and windows that list a document's journal
' entries. Add and Edit both go through Dialog, which loads the chart of accounts, shows an
' EditorZaznamu and writes the row. Each EditPredkontace variant turns its ID into a document ID
' and opens it through Okno. Okno builds the form, docks the list, adds OK/Storno when
' confirmation is asked for, and fills the list before returning it. Tabulka is the shared query
' helper, with parameters named @P0, @P1… in order.
Namespace NETCore.Accounting
''' <summary>
''' Rucni zapis do deniku ucetnich operaci (UCTO_Denik): datum, ucet MD a DAL z uctove osnovy,
''' castka a text. Ucet se uklada jako UCT_MD "000-000-cislo-000" a cislo (UCT_MD_Raw), castka na
''' obe strany.
''' </summary>
Public Class UI

    ''' <summary>Novy zapis; vraci jeho ID, po Storno 0.</summary>
    Public Shared Function Add() As Integer
        ' -1 is not above 0, so Dialog loads no row and treats the call as a new entry.
        Return Dialog(-1)
    End Function

    ''' <summary>Uprava zapisu ID; vraci ID, po Storno (nebo kdyz zapis neni) 0.</summary>
    Public Shared Function Edit(ByVal ID As Integer) As Integer
        Return Dialog(ID)
    End Function

    Private Shared Function Dialog(ByVal ID As Integer) As Integer
        Dim r As DataRow = Nothing
        If ID > 0 Then
            ' A missing row returns 0, the same result as Storno.
            Dim t As DataTable = Tabulka("SELECT * FROM UCTO_Denik WHERE ID=@P0", ID)
            If t.Rows.Count = 0 Then Return 0
            r = t.Rows(0)
        End If
        ' Ucty (ID → "number name") fills both dropdowns. Cisla (ID → number) preselects the
        ' stored accounts and turns the chosen IDs back into numbers. Both come from the same
        ' rows, so every selectable ID is in Cisla.
        Dim Ucty As New Dictionary(Of Integer, String)
        Dim Cisla As New Dictionary(Of Integer, String)
        For Each u As DataRow In Tabulka("SELECT ID, Cislo, Nazev FROM UCTO_Predkontace ORDER BY Cislo").Rows
            Ucty(CInt(u("ID"))) = Trim(u("Cislo") & "") & " " & Trim(u("Nazev") & "")
            Cisla(CInt(u("ID"))) = Trim(u("Cislo") & "")
        Next
        Dim IDUctu = Function(Sloupec As String) As Object
                         If r Is Nothing Then Return Nothing
                         ' Finds the first account whose number equals the stored raw number. With
                         ' no match, FirstOrDefault returns an empty pair whose Key is 0, so the
                         ' field gets 0, not Nothing.
                         Return Cisla.FirstOrDefault(Function(p) p.Value = Trim(r(Sloupec) & "")).Key
                     End Function
        Dim Pole As New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Datum", "Datum", EditorZaznamu.TypPole.Datum),
            New EditorZaznamu.Pole("MD", "Účet MD", EditorZaznamu.TypPole.Vyber) With {.Polozky = Ucty, .Povinne = True},
            New EditorZaznamu.Pole("DL", "Účet DAL", EditorZaznamu.TypPole.Vyber) With {.Polozky = Ucty, .Povinne = True},
            New EditorZaznamu.Pole("Castka", "Částka", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Text", "Text") With {.MaxDelka = 255}}
        ' A new entry starts with today's date, amount 0 and empty text; its accounts are Nothing
        ' because r is Nothing.
        Dim Puvodni As New Dictionary(Of String, Object) From {
            {"Datum", If(r Is Nothing, Now.Date, r("Datum"))}, {"MD", IDUctu("UCT_MD_Raw")}, {"DL", IDUctu("UCT_DL_Raw")},
            {"Castka", If(r Is Nothing, 0, r("UCT_MD_Castka"))}, {"Text", If(r Is Nothing, "", r("Text"))}}
        Using f As New EditorZaznamu(If(ID > 0, "Zápis deníku", "Nový zápis deníku"), Pole, Puvodni)
            f.Kontrola = Function(d)
                             Dim h = d.Hodnoty
                             ' An amount of 0 fails the check just like an empty one, so a saved
                             ' entry always has a non-zero amount.
                             If IsDBNull(h("MD")) OrElse IsDBNull(h("DL")) Then Return "Vyberte účty MD a DAL."
                             If IsDBNull(h("Castka")) OrElse CDec(h("Castka")) = 0 Then Return "Částka je povinná."
                             Return ""
                         End Function
            ' Storno returns 0 before anything is written.
            If f.ShowDialog() <> DialogResult.OK Then Return 0
            Dim v As Dictionary(Of String, Object) = f.Hodnoty
            Dim MD As String = Cisla(CInt(v("MD"))), DL As String = Cisla(CInt(v("DL")))
            ' Positions are @P0 date, @P1/@P2 formatted and raw MD account, @P3/@P4 the same for
            ' DAL, @P5 amount, @P6 text, @P7 user, @P8 ID. Number 311000 is stored as
            ' "000-000-311000-000". Both statements get all nine parameters, though each uses only
            ' some.
            Dim Hodnoty As Object() = {v("Datum"), "000-000-" & MD & "-000", MD, "000-000-" & DL & "-000", DL, v("Castka"), v("Text") & "", CurrentConnection.mdCurrent.User.ID, ID}
            If ID > 0 Then
                ' The one amount goes to UCT_MD_Castka, UCT_DL_Castka and Castka. An update leaves
                ' the author and creation date unchanged.
                Tabulka("UPDATE UCTO_Denik SET Datum=@P0, UCT_MD=@P1, UCT_MD_Raw=@P2, UCT_DL=@P3, UCT_DL_Raw=@P4, UCT_MD_Castka=@P5, UCT_DL_Castka=@P5, Castka=@P5, Text=@P6 WHERE ID=@P8", Hodnoty)
                Return ID
            End If
            ' The INSERT and SELECT SCOPE_IDENTITY() run in one batch, and Fill returns the
            ' select's single row, whose first cell is the new ID. The creation date comes from
            ' the server clock, and PocitatvPocatecnimStavu is set to 0.
            Return CInt(Tabulka("INSERT INTO UCTO_Denik (Datum, UCT_MD, UCT_MD_Raw, UCT_DL, UCT_DL_Raw, UCT_MD_Castka, UCT_DL_Castka, Castka, Text, UD_Uzivatel, Datum_Vyhotoveni, PocitatvPocatecnimStavu) " &
                                "VALUES (@P0, @P1, @P2, @P3, @P4, @P5, @P5, @P5, @P6, @P7, getdate(), 0); SELECT SCOPE_IDENTITY() AS ID", Hodnoty).Rows(0)(0))
        End Using
    End Function

    ''' <summary>Zapisy deniku dokladu ID (likvidace) v okne; s Modalni ceka na jeho zavreni.</summary>
    Public Shared Sub ViewLikvidace(ByVal ID As Integer, ByVal Typ As Enums.TypVazbyDeniku, Optional ByVal Modalni As Boolean = False)
        ' False: a plain list window without OK/Storno buttons.
        Dim f As Form = Okno("Likvidace dokladu", New GUI.Ucto_Denik_Likvidace, ID, Typ, False)
        If Modalni Then
            f.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            ' A form opened with Show is disposed by WinForms when it closes.
            f.Dispose()
        Else
            f.Show()
        End If
    End Sub

    ''' <summary>Predkontace dokladu ID: jeho zapisy deniku k potvrzeni; OK, kdyz je uzivatel potvrdil.</summary>
    Public Shared Function EditPredkontace_Doklad(ByVal ID As Integer) As DialogResult
        ' The result is OK only from the OK button. Storno, Esc or closing the window gives
        ' Cancel.
        Using f As Form = Okno("Předkontace dokladu", New GUI.Ucto_Denik_Likvidace, ID, Enums.TypVazbyDeniku.Doklady, True)
            Return f.ShowDialog()
        End Using
    End Function

    ''' <summary>Okno se seznamem zapisu dokladu ID (Seznam), s tlacitky OK a Storno, je-li SPotvrzenim.</summary>
    Friend Shared Function Okno(ByVal Titulek As String, ByVal Seznam As GUI.Ucto_Denik_Likvidace, ByVal ID As Integer, ByVal Typ As Enums.TypVazbyDeniku, ByVal SPotvrzenim As Boolean) As Form
        ' The title goes through TSaver translation; the window opens centred on its parent.
        Dim f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject(Titulek), .Width = 640, .Height = 360, .StartPosition = FormStartPosition.CenterParent}
        Seznam.Dock = DockStyle.Fill
        f.Controls.Add(Seznam)
        If SPotvrzenim Then
            ' With right-to-left flow, Storno is added first and sits at the right edge, with OK
            ' to its left.
            Dim Pruh As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
            Dim Storno As New Button With {.Text = "Storno", .DialogResult = DialogResult.Cancel}
            Dim OK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
            Pruh.Controls.AddRange(New Control() {Storno, OK})
            f.Controls.Add(Pruh)
            ' Enter presses OK and Esc presses Storno.
            f.AcceptButton = OK
            f.CancelButton = Storno
        End If
        ' The entries are loaded before the form is returned, so the caller shows an already
        ' filled list.
        Seznam.Nacist(ID, Typ)
        Return f
    End Function

    ''' <summary>
    ''' Fill runs any SQL text, so this helper serves SELECT, UPDATE and INSERT alike. Nothing
    ''' becomes DBNull, and Close runs even when Fill throws.
    ''' </summary>
    Private Shared Function Tabulka(ByVal SQL As String, ParamArray Hodnoty As Object()) As DataTable
        Dim t As New DataTable
        Dim a As New SqlDataAdapter(SQL, Database.Connection)
        For i As Integer = 0 To Hodnoty.Length - 1
            a.SelectCommand.Parameters.AddWithValue("@P" & i, If(Hodnoty(i), DBNull.Value))
        Next
        Try
            a.Fill(t)
        Finally
            Database.Close(a)
        End Try
        Return t
    End Function

    ''' <summary>Predkontace polozky ID vydaneho dokladu: zapisy deniku jejiho dokladu k potvrzeni.</summary>
    Public Shared Function EditPredkontace_PolozkaDokladu(ByVal ID As Integer) As DialogResult
        ' The item ID is first turned into the ID of its document.
        Return EditPredkontace_Doklad(Doklady.Vydane.Polozka.IDDoklad(ID))
    End Function

    ''' <summary>Predkontace zalohy ID (DOKLADY_VAZBY_Zalohy): zapisy deniku zalohoveho dokladu k potvrzeni.</summary>
    Public Shared Function EditPredkontace_Zaloha(ByVal ID As Integer) As DialogResult
        Dim t As DataTable = Tabulka("SELECT ID_Zaloha FROM DOKLADY_VAZBY_Zalohy WHERE ID=@P0", ID)
        ' With no link row, -1 is passed on. Val turns a NULL ID_Zaloha (empty text) into 0.
        Return EditPredkontace_Doklad(If(t.Rows.Count = 0, -1, CInt(Val(t.Rows(0)(0) & ""))))
    End Function

    ''' <summary>Predkontace polozky ID vydejky nebo prijemky: zapisy deniku jejiho skladoveho dokladu k potvrzeni.</summary>
    Public Shared Function EditPredkontace_PolozkaPrijemky(ByVal ID As Integer) As DialogResult
        ' The item is turned into its warehouse document ID. Typ is Vydejka, and Nacist swaps to
        ' ID_Prijemka only for Prijemka, so entries are matched on ID_Doklad here.
        Using f As Form = Okno("Předkontace skladového dokladu", New GUI.Ucto_Denik_Likvidace, Warehouse.Polozka.IDSkladovyDoklad(ID), Enums.TypVazbyDeniku.Vydejka, True)
            Return f.ShowDialog()
        End Using
    End Function
End Class
End Namespace
