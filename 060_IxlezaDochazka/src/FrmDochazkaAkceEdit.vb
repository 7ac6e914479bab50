' An edit dialog for one row of PERSONALISTIKA_VykazPrace_Detaily, which pairs a start action with
' an end action, each with its own date and time. The constructor stores the row ID and calls
' Nacist, which first binds the lookup combos and then copies the row's values into the controls.
' BtnOK and BtnStorno only set DialogResult and close the form. The FormClosing handler then
' writes the controls back with an UPDATE, but only when the result is OK.
Imports Core

Public Class FrmDochazkaAkceEdit
    ''' <summary>
    ''' Key of the edited row, used by both the SELECT in Nacist and the UPDATE in Ulozit; it stays
    ''' -1 until the constructor sets it.
    ''' </summary>
    Private iID As Integer = -1
    Private iAddNewMode As Boolean = False
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        ' Volání metody InitializeComponent je vyžadováno pro Návrháře.
        InitializeComponent()
        'Načtení konkrétního záznamu tabulky s akcemi, uložení podle ID 
        iID = ID
        iAddNewMode = AddNewMode
        ' Načíst hodnoty do formuláře
        Nacist()
    End Sub

#Region "Nacteni, ulozeni, beh"
    Private Sub Nacist()
        ' The combos are bound first so that the IDs assigned below can be matched to rows of
        ' their lists.
        NacistSeznamy()
        Dim oRs As New ADODB.Recordset
        oRs.Open("SELECT * from PERSONALISTIKA_VykazPrace_Detaily WHERE ID=" & iID,
                 CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If no row has this ID, the controls keep their designer defaults.
        If Not oRs.EOF Then
            Dim DatumZacatekAkce As System.DateTime = oRs.Fields("Datum").Value
            Dim DatumKonecAkce As System.DateTime = oRs.Fields("DatumProtiAkce").Value
            dtmAkce.Value = DatumZacatekAkce
            dtmProtiAkce.Value = DatumKonecAkce

            ' Each stored value is split into parts. For example, 08:30 gives 8 hours and 30
            ' minutes, and Ulozit later takes only the day from the date picker.
            Akce_Hodiny.Value = DatumZacatekAkce.Hour
            Akce_Minuty.Value = DatumZacatekAkce.Minute

            ProtiAkce_Hodiny.Value = DatumKonecAkce.Hour
            Protiakce_Minuty.Value = DatumKonecAkce.Minute

            cboUzivatel.Value = oRs.Fields("ID_Uzivatel").Value
            cboSmena.Value = oRs.Fields("ID_Smena").Value
            cboAkcePocatek.Value = oRs.Fields("ID_Akce").Value
            ' UltraCombo1 holds the end action and is filled from the same action list as
            ' cboAkcePocatek.
            UltraCombo1.Value = oRs.Fields("ID_ProtiAkce").Value
        End If
        oRs.Close()
        oRs = Nothing
    End Sub

    ''' <summary>Seznamy formuláře: uživatelé, střediska, pracovní směny a akce terminálu (začátek i konec akce).</summary>
    Private Sub NacistSeznamy()
        NaplnitSeznam(cboUzivatel, "SELECT ID, Uzivatel FROM v_UZIVATELE_Jmeno ORDER BY Uzivatel")
        NaplnitSeznam(cboStredisko, "SELECT ID, Nazev FROM PROVOZOVNY_CIS_Strediska ORDER BY Nazev")
        NaplnitSeznam(cboSmena, "SELECT ID, Nazev FROM DOCHAZKA_CIS_PracovniSmeny ORDER BY Nazev")
        NaplnitSeznam(cboAkcePocatek, "SELECT ID, Nazev FROM DOCHAZKA_Terminal_Akce ORDER BY ID")
        NaplnitSeznam(UltraCombo1, "SELECT ID, Nazev FROM DOCHAZKA_Terminal_Akce ORDER BY ID")
    End Sub

    ''' <summary>Hodnotou položky je ID, zobrazuje se druhý sloupec dotazu.</summary>
    Private Sub NaplnitSeznam(ByVal Cbo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal SQL As String)
        Dim Tbl As System.Data.DataTable = NETCore.Database.Tabulka(SQL)
        Cbo.DataSource = Tbl
        Cbo.ValueMember = "ID"
        ' Each query must return at least two columns, because the display column is taken by
        ' position.
        Cbo.DisplayMember = Tbl.Columns(1).ColumnName
    End Sub

    Private Sub Ulozit()
        ' provádíme jen při pozitivním návratu (kvůli předcházení ztrátě dat)
        ' Den z kalendáře, čas z editorů hodin a minut (14 a "05" je 14:05).
        Dim DatumZacatekAkce As System.DateTime = CDate(dtmAkce.Value).Date.AddHours(CInt(Akce_Hodiny.Value)).AddMinutes(CInt(Akce_Minuty.Value))
        ' The end time is built the same way as the start time but from its own picker, so it can
        ' fall on another day.
        Dim DatumKonecAkce As System.DateTime = CDate(dtmProtiAkce.Value).Date.AddHours(CInt(ProtiAkce_Hodiny.Value)).AddMinutes(CInt(Protiakce_Minuty.Value))
        ' This only updates the row loaded in Nacist and never inserts one.
        NETCore.Database.Execute("UPDATE PERSONALISTIKA_VykazPrace_Detaily SET ID_Uzivatel=@ID_Uzivatel, ID_Smena=@ID_Smena, Datum=@Datum, ID_Akce=@ID_Akce, DatumProtiAkce=@DatumProtiAkce, ID_ProtiAkce=@ID_ProtiAkce WHERE ID=@ID",
                                 "@ID_Uzivatel", cboUzivatel.Value, "@ID_Smena", cboSmena.Value, "@Datum", DatumZacatekAkce, "@ID_Akce", cboAkcePocatek.Value,
                                 "@DatumProtiAkce", DatumKonecAkce, "@ID_ProtiAkce", UltraCombo1.Value, "@ID", iID)
    End Sub
#End Region


    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel makes the FormClosing handler skip Ulozit, so the row is left unchanged.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving here rather than in BtnOK_Click means that any close with an OK result saves. Closing
    ''' from the title bar does not set OK, so it does not save.
    ''' </summary>
    Private Sub FrmDochazkaAkceEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = System.Windows.Forms.DialogResult.OK Then Ulozit()
    End Sub
End Class
