''' <summary>
''' Lists documents of one document type that still have an unpaid remainder, lets the user tick
''' them, and then pays them through PokladniDoklad, prints a list of them, changes their driver or
''' cancels them in bulk. Nacist runs the query and fills treeFakturace with one row per document,
''' keyed by the document ID, and rebuilds the lstDriver filter list; every action reads the uhradit
''' cells of those rows to find the selection. Prepocet and Set_Tlacitka derive the total and the
''' btnParagon state from the same cells, so they are rerun after loads and cell edits. Search and
''' FilterDriver each set the visibility of every row on their own criterion, and IsLoading keeps
''' FilterDriver quiet while Nacist adds checked driver items.
''' </summary>
Public Class frmUhradaParagonu
    ''' <summary>
    ''' True only from the start of Nacist until its Finally block; lstDriver_ItemCheckStateChanged
    ''' checks it so that the checked items added during a load do not run FilterDriver against a
    ''' half-built tree.
    ''' </summary>
    Dim IsLoading As Boolean = False
    ''' <summary>
    ''' Nacist runs before the labels are set and Prepocet runs last; every loaded row starts
    ''' unchecked, so the first Prepocet shows a total of zero.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Nacist()
        ' The same Currency.Currency object supplies the ID that Prepocet passes to CtlMincovka1,
        ' so the label names the currency of the castka column total.
        Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Me.lblDnyDoklady.Text = Me.tbStari_Doklady.Value & " (dny)"
        Prepocet()
    End Sub
    ''' <summary>
    ''' Rebuilds the rows and the driver list from scratch on each call, so earlier ticks and search
    ''' or driver filtering are not carried over: new nodes start visible and unchecked, and every
    ''' driver item starts checked.
    ''' </summary>
    Private Sub Nacist()
        ' Calling DoEvents around the cursor switch lets pending paint messages run, so the wait
        ' cursor appears before the blocking query; the Finally block restores both cursors even
        ' when the load fails.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)

        System.Windows.Forms.Application.DoEvents()

        ' Set before any driver item is added and reset in Finally, so an exception cannot leave
        ' FilterDriver suppressed.
        IsLoading = True

        Dim SQLCmdMain As New SqlClient.SqlCommand
        Dim RsMain As SqlClient.SqlDataReader = Nothing
        Try
            treeFakturace.Nodes.Clear()

            ' This BeginUpdate is balanced by the EndUpdate in Finally, which runs even if
            ' building the SQL or executing the reader throws.
            treeFakturace.BeginUpdate()
            ' Each row carries Zbyva_Uhradit, which is Castka minus the summed payment from
            ' std_Uhrady with both nulls read as 0, and the same figure for the foreign amount. A
            ' missing driver comes out as isnull(Ridici.ID,-1). The WHERE clause keeps one
            ' document type, keeps the current station unless the user may see all stations, keeps
            ' a Datum within the last tbStari_Doklady days (a value of 30 gives
            ' DATEADD(day,-30,GetDate())), and keeps an absolute remainder above 0.009, so a
            ' document paid to within a fraction of a hundredth drops out. ViewJenRozvoz adds
            ' Rozvoz=1.
            Dim SQL As String = "SELECT      DOKLADY.ID,            DOKLADY.ID_Kontakt,            DOKLADY.ID_Provereni,            DOKLADY.ID_Sklad,            DOKLADY.ID_Stredisko,            DOKLADY.ID_TypDokladu,            DOKLADY.ID_DruhDokladu,            DOKLADY.ID_FormaUhrady ,             DOKLADY.Je_Storno ,             DOKLADY.StornoDoklad ,             DOKLADY.Je_Uhrazeno,            DOKLADY.VariabilniSymbol,            DOKLADY.Cislo_Dokladu,            DOKLADY.UCT_Mesic,            DOKLADY.UCT_Rok,            day(DOKLADY.Datum) as Datum_Den,            month(DOKLADY.Datum) as Datum_Mesic ,            DOKLADY.Adresa_ODB_Nazev as Nazev_Firmy ,            Prijemce.NazevFirmy as NazevPrijemce,            DOKLADY.Datum,                       DOKLADY.Castka_Zaklad as        Castka_Zaklad ,            DOKLADY.Castka_DPH as           Castka_DPH ,            DOKLADY.Castka_Celkem AS        Castka_Fakturovano,            DOKLADY.Castka_Zaloha AS        Castka_Zaloha,            DOKLADY.Castka          AS      Castka,            isnull(std_Uhrady.Castka,0) AS  Castka_Uhrazena,            isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS Zbyva_Uhradit,                       DOKLADY.Castka_Cizi     AS      Castka_Cizi,            isnull(std_Uhrady.Castka_Cizi,0) AS  Castka_Uhrazena_Cizi,            isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS Zbyva_Uhradit_Cizi,                                  DOKLADY.Datum_ZdanPlneni,            DOKLADY.Datum_Splatnost,            DOKLADY.Kurz,            a_Ciselnik.Val_2 AS Mena,            MenaCizi.Val_2 AS Mena_Cizi,            DOKLADY_CIS_Druhy.Nazev AS DruhDokladu,             DOKLADY_CIS_Druhy.Zkratka AS DruhDokladu_Zkratka,            DOKLADY_CIS_FormyUhrady.FormaUhrady ,            DOKLADY.Poznamka,            CASE WHEN  abs(isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0)) < 0.009 THEN 'Ano' ELSE 'NE' END as  Uhrazeno,            a_Ciselnik_1.Val_1 AS Stat,            a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace,                       CASE WHEN isnull(DOKLADY.Je_Storno,0)=0 THEN 'NE' ELSE 'ANO' END as Stornovano,            CASE WHEN isnull(DOKLADY.Je_Storno,0)=0 THEN null ELSE DOKLADY.Je_Storno_Datum END as StornovanoDatum,                       DOKLADY.Je_Storno_Duvod, " &
                        "            CASE WHEN DOKLADY.ID_DruhDokladu=" & 8 & " THEN case when DOKLADY.Datum_Prijeti is null  THEN 'NE' ELSE 'ANO' END ELSE '---' END as Potvrzeno, " &
                        "           isnull(DOKLADY.PrintedOnFiskal,0) as PrintedOnFiskal , " &
                        "           CASE WHEN isnull(DOKLADY.PrintedOnFiskal,0)=1 THEN 'ANO' ELSE 'NE' END as TisknutoPresFiskal, " &
                        "           CASE WHEN isnull(DOKLADY.Printed,0)=1 THEN 'ANO' ELSE 'NE' END as Tisknuto, " &
                        "           v_UZIVATELE_Jmeno.Uzivatel as Vystavil, " &
                        "           '(' + PROVOZOVNY_CIS_Strediska.Number + ') -' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " &
                        "           CASE WHEN isnull(DOKLADY.Rozvoz,0)=1 THEN 'ANO' ELSE 'NE' END as Rozvoz, " &
                        "           isnull(Ridici.Uzivatel,'') as JmenoRidice, " &
                        "           isnull(Ridici.ID,-1) as IdRidice, " &
                        "           DOPRAVA_CIS_SeznamDoprav.NazevDopravy as Doprava " &
                        "FROM  DOKLADY with (nolock) " &
                        "           LEFT OUTER JOIN " &
                        "           std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad " &
                        "           LEFT OUTER JOIN " &
                        "           a_Ciselnik ON DOKLADY.ID_Mena = a_Ciselnik.ID " &
                        "           LEFT OUTER JOIN " &
                        "           DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID " &
                        "           LEFT OUTER JOIN " &
                        "           std_Kontakty ON DOKLADY.ID_Kontakt = std_Kontakty.ID  " &
                        "           LEFT JOIN " &
                        "           a_Ciselnik a_Ciselnik_1 ON a_Ciselnik_1.ID = std_Kontakty.ID_Stat  " &
                        "           LEFT JOIN " &
                        "           a_Ciselnik_Staty_Skupiny  ON a_Ciselnik_Staty_Skupiny.ID_Stat = std_Kontakty.ID_Stat " &
                        "           LEFT JOIN " &
                        "           a_Ciselnik_CIS_SkupinyStatu  ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina  " &
                        "           LEFT OUTER JOIN " &
                        "           DOKLADY_CIS_Obsah ON DOKLADY.ID_Obsah=DOKLADY_CIS_Obsah.ID " &
                        "           LEFT OUTER JOIN " &
                        "           a_Ciselnik MenaCizi ON DOKLADY.ID_Mena_Cizi=MenaCizi.ID " &
                        "           LEFT OUTER JOIN " &
                        "           DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID " &
                        "           LEFT JOIN " &
                        "           v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=DOKLADY.ID_Uzivatel " &
                        "            LEFT JOIN " &
                        "           PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY.ID_Stredisko " &
                        "           LEFT JOIN " &
                        "           SYSTEM_Kontakty Prijemce with (nolock) ON DOKLADY.ID_Prijemce=Prijemce.ID " &
                        "           LEFT JOIN " &
                        "           v_UZIVATELE_Jmeno Ridici ON Ridici.ID=DOKLADY.Rozvoz_IDRidic " &
                        "           LEFT JOIN  DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID  " &
                        "WHERE      DOKLADY.ID_TypDokladu = " & 2 & " " &
        IIf(Core.NETCore.Users.User.ZobrazitVsechnaStrediska, "", " AND DOKLADY.ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " ") &
                        "                   AND DOKLADY.Datum>=DATEADD(day," & Me.tbStari_Doklady.Value * -1 & ",GetDate())  AND abs(isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0)) > 0.009 " &
                      "                   " & IIf(CType(UltraToolbarsManager1.Tools("ViewJenRozvoz"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked, " AND DOKLADY.Rozvoz=1 ", "")

            SQLCmdMain.CommandText = SQL
            SQLCmdMain.Connection = Core.NETCore.Database.Connection
            ' The reader uses the shared Core.NETCore.Database.Connection, and both the reader and
            ' the command are handed to Database.Close in Finally.
            RsMain = SQLCmdMain.ExecuteReader

            treeFakturace.Nodes.Clear()
            lstDriver.Items.Clear()

            lstDriver.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
            ' The fixed item keyed "-1" stands for documents without a driver. Like every driver
            ' item it starts checked, so right after a load no row is filtered out.
            Dim x As Infragistics.Win.UltraWinListView.UltraListViewItem = lstDriver.Items.Add("-1", Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "DriverNotSelected", "<řidič není přiřazen>"))
            x.CheckState = CheckState.Checked

            While RsMain.Read
                ' Concatenating with "" turns DBNull into an empty string, which Val reads as 0,
                ' and 0 is mapped to -1 to match the "-1" item. Example: null gives "", then 0,
                ' then -1.
                Dim IdRidice As Integer = Val(RsMain!IdRidice & "")
                If IdRidice = 0 Then IdRidice = -1

                ' Each driver gets one list item, keyed by the ID text, the first time one of
                ' their documents appears; Exists skips the driver on later documents.
                If IdRidice > 0 Then
                    If Not lstDriver.Items.Exists(IdRidice.ToString) Then
                        x = lstDriver.Items.Add(IdRidice.ToString, RsMain!JmenoRidice.ToString)
                        x.CheckState = CheckState.Checked
                    End If
                End If

                ' The node key is the document ID; Tisk, Uhradit, the driver change and the bulk
                ' cancel all read it back with CInt or Val.
                Dim nodex As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode(CStr(RsMain!ID))

                treeFakturace.Nodes.Add(nodex)
                nodex.Tag = Val(RsMain!ID_DruhDokladu & "")

                ' Every row starts unchecked, so nothing is selected after a load and Set_Tlacitka
                ' disables btnParagon.
                nodex.Cells("uhradit").Value = CheckState.Unchecked
                nodex.Cells("typdokladu").Value = Trim(RsMain("DruhDokladu_Zkratka") & "")
                nodex.Cells("cislo").Value = RsMain("Cislo_Dokladu")
                nodex.Cells("Datum").Value = Trim(RsMain("Datum") & "")
                nodex.Cells("odberatel").Value = Trim(RsMain("Nazev_Firmy") & "")
                nodex.Cells("doprava").Value = Trim(RsMain("Doprava") & "")
                nodex.Cells("ridic").Value = Trim(RsMain!JmenoRidice & "")
                ' The driver ID is kept in the cell Tag because FilterDriver compares it with the
                ' keys of the checked lstDriver items, while the cell Value holds the name that
                ' Search matches.
                nodex.Cells("ridic").Tag = IdRidice
                ' castka holds the remainder still to pay, not the document total, so Prepocet
                ' sums what is left to pay on the ticked documents.
                nodex.Cells("castka").Value = Core.NETCore.Database.cSysnum(RsMain("Zbyva_Uhradit") & "")
                nodex.Cells("mena").Value = Trim(RsMain("Mena") & "")
                nodex.Cells("castka_cizi").Value = Core.NETCore.Database.cSysnum(RsMain("Zbyva_Uhradit_Cizi") & "")
                nodex.Cells("mena_cizi").Value = Trim(RsMain("Mena_Cizi") & "")
            End While

            ' Runs only when the whole load succeeded; after an exception btnParagon keeps its
            ' earlier state.
            Set_Tlacitka()

        Catch ex As Exception
            ' The error is reported rather than rethrown, so the form stays open with the rows
            ' that were added before the failure.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(RsMain, SQLCmdMain)
            treeFakturace.EndUpdate()
            Me.IsLoading = False
            System.Windows.Forms.Application.DoEvents()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            System.Windows.Forms.Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the IDs of the ticked rows as a printing list and opens the print dialog for it; a
    ''' ticked row counts even when hidden, because only its uhradit cell is read.
    ''' </summary>
    Private Sub Tisk()
        Try
            Dim result As New List(Of Integer)

            For Each NodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
                ' CInt of the cell is 1 for CheckState.Checked.
                If CInt(NodeX.Cells("uhradit").Value) = 1 Then
                    result.Add(CInt(NodeX.Key))
                End If
            Next

            If result.Count = 0 Then
                MsgBox("Pro tisk musí seznam obsahovat alespoň jednu položku!", MsgBoxStyle.Exclamation, "Upozornění")
                Exit Sub
            End If

            Dim ID_Seznam As Integer = -1
            ' SaveList returns the new list ID; the dialog opens only for a positive ID, and its
            ' filter text joins that ID with the current user's ID.
            ID_Seznam = Core.Printing.PrintingLists.SaveList(Core.Printing.PrintingLists.ListType.Obecny_seznam, result)

            If ID_Seznam > 0 Then Core.Printing.UI.PrintDialog(1239921, " " & ID_Seznam & " AND {v_UZIVATELE_Jmeno.ID}=" & Core.CurrentConnection.mdCurrent.User.ID, "Rozvozová pokladna", Me, -1)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Enables btnParagon when at least one row, visible or hidden, is ticked; the button starts
    ''' disabled in both branches, so unticking the last row turns it off again.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.treeFakturace.Nodes.Count = 0 Then
            Me.btnParagon.Enabled = False
        Else
            Me.btnParagon.Enabled = False

            For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
                If Val(nodeX.Cells("uhradit").Value & "") = 1 Then
                    Me.btnParagon.Enabled = True
                End If
            Next
        End If
    End Sub
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        ' Ends the dialog with Cancel; documents already created by btnParagon are not undone.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' The order matters. Uhradit creates the documents, then Nacist reloads so that documents paid
    ''' in full drop out through the remainder filter. Prepocet and Set_Tlacitka then work on fresh
    ''' rows that are all unchecked, which gives a zero total and a disabled button. TaskHide is
    ''' called both inside Uhradit, before its print form, and again at the end here.
    ''' </summary>
    Private Sub btnParagon_Click(sender As Object, e As EventArgs) Handles btnParagon.Click
        Core.NETCore.UserInterface.UI.TaskShow(Me, "Zápis úhrady paragonu", "Probíhá zápis úhrady paragonu do pokladny...", "")
        Uhradit()
        Nacist()
        Prepocet()
        Set_Tlacitka()
        Core.NETCore.UserInterface.UI.TaskHide()
    End Sub
    ''' <summary>
    ''' Walks the ticked rows and, for each document not yet fully paid, creates a document chosen
    ''' by the document's kind. Results of CreateIncome are gathered in ipd and results of
    ''' CreateOutcome in id, and both are printed together at the end.
    ''' </summary>
    Private Sub Uhradit()
        ' Collection keys are the new document IDs converted to text, so the same ID added twice
        ' would make Add throw.
        Dim ipd As New Collection
        Dim id As New Collection

        For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
            If Val(nodeX.Cells("uhradit").Value & "") = 1 Then
                Dim id_doklad As Integer = Val(nodeX.Key & "")

                Dim CASTKA_DOKLADU As Core.NETCore.Doklady.UniversalController.CastkaDokladu
                ' The payment state is fetched again from UniversalController instead of relying
                ' on the loaded remainder, so a document paid since the list was loaded is
                ' skipped.
                CASTKA_DOKLADU = Core.NETCore.Doklady.UniversalController.Castka(id_doklad)

                If CASTKA_DOKLADU.Uhrada <> Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno Then
                    Dim IDPD As Integer = -1

                    ' The PokladniDoklad branch and Case Else both call Create with
                    ' TypRadyPD.Rozvoz and add the result to neither collection, so those
                    ' documents are not passed to frmTiskPokladnichDokladu.
                    Select Case Core.NETCore.Doklady.UniversalController.Druh(id_doklad)
                        Case Core.NETCore.Doklady.Vydane.Enums.Druhy.PokladniDoklad
                            IDPD = Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, id_doklad, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Rozvoz, True, 0, -1)
                        Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                            IDPD = Core.NETCore.Pokladna.PokladniDoklad.CreateIncome(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, id_doklad, False)
                            ipd.Add(IDPD, IDPD)
                        Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Korekce

                            'Hodnota Uhrazeno
                            Select Case Core.Config.Global.Documents.Output.O().CorrectionPaymentConfimationType
                                Case Core.NETCore.Pokladna.Enums.TypPohybu.Vydej
                                    'vystav vratku 
                                    IDPD = Core.NETCore.Pokladna.PokladniDoklad.CreateOutcome(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, id_doklad, True)
                                    id.Add(IDPD, IDPD)
                                Case Core.NETCore.Pokladna.Enums.TypPohybu.Prijem
                                    'vystav fakturu 
                                    IDPD = Core.NETCore.Pokladna.PokladniDoklad.CreateIncome(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, id_doklad, False)
                                    ipd.Add(IDPD, IDPD)
                            End Select

                        Case Else
                            IDPD = Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, id_doklad, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Rozvoz, True, 0, -1)
                    End Select
                End If
            End If
        Next

        Core.NETCore.UserInterface.UI.TaskHide()

        ' The print form opens only when something was collected, and it receives both
        ' collections.
        If ipd.Count > 0 Or id.Count > 0 Then
            Dim FRM As New frmTiskPokladnichDokladu(ipd, id)
            FRM.ShowDialog()
        End If
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "SelectAll"
                For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
                    ' SelectAll ticks only visible rows and unticks hidden ones, so rows hidden by
                    ' Search or FilterDriver end up deselected.
                    nodeX.Cells("uhradit").Value = IIf(nodeX.Visible, CheckState.Checked, CheckState.Unchecked)
                Next

                Prepocet()

            Case "DeselectAll"
                For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
                    nodeX.Cells("uhradit").Value = CheckState.Unchecked
                Next
                Prepocet()

            ' Aktualizovat also applies a changed tbStari_Doklady value, which otherwise only
            ' updates its label.
            Case "Aktualizovat"
                Nacist()
            ' ViewJenRozvoz is a state button whose Checked value Nacist reads while building the
            ' WHERE clause, so toggling it only needs a reload.
            Case "ViewJenRozvoz"
                Nacist()
            Case "ButtonTiskRovoz"
                Tisk()

            ' Collects the ticked document IDs for frmZmenaRidice and reloads only on OK, which
            ' refreshes the driver names and rebuilds the driver list.
            Case "ButtonChangeDriver"

                Dim coll As New Collection

                For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
                    If Val(nodeX.Cells("uhradit").Value & "") = 1 Then
                        Dim id_doklad As Integer = Val(nodeX.Key & "")
                        coll.Add(id_doklad)
                    End If
                Next

                If coll.Count > 0 Then
                    Dim frm As New frmZmenaRidice(coll)
                    frm.ShowDialog()

                    If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                        Me.Nacist()
                    End If

                Else
                    MsgBox("Pro změnu řidiče musí být vybrán alespoň jeden doklad.", MsgBoxStyle.Exclamation, "Upozornění")
                End If
        End Select
    End Sub
    Private Sub txtSearch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.ValueChanged
        ' The clear button shows only while the trimmed text is non-empty; Search runs on every
        ' change, including whitespace-only text.
        If txtSearch.Text.Trim.Length > 0 Then
            txtSearch.ButtonsRight("clear").Visible = True
        Else
            txtSearch.ButtonsRight("clear").Visible = False
        End If

        Search()
    End Sub
    Private Sub txtSearch_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSearch.EditorButtonClick
        Select Case e.Button.Key
            Case "clear"
                ' Setting Text to empty raises ValueChanged, which hides the button and makes
                ' Search show every row.
                txtSearch.Text = ""
        End Select
    End Sub
    ''' <summary>
    ''' Matches the text case-insensitively as a substring of the document number or the driver
    ''' name; empty text matches every row because Contains of an empty string is true. It sets the
    ''' visibility of every row, overriding what FilterDriver hid, and FilterDriver does the same in
    ''' turn.
    ''' </summary>
    Private Sub Search()
        treeFakturace.BeginUpdate()
        For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
            If nodeX.Cells("cislo").Value.ToString.ToUpper.Contains(Me.txtSearch.Text.ToString.ToUpper) Or nodeX.Cells("ridic").Value.ToString.ToUpper.Contains(Me.txtSearch.Text.ToString.ToUpper) Then
                nodeX.Visible = True
            Else
                nodeX.Visible = False
            End If
        Next
        treeFakturace.EndUpdate()
    End Sub
    ''' <summary>
    ''' Makes every row visible regardless of the search text or the driver filter.
    ''' </summary>
    Private Sub ResetSearch()
        treeFakturace.BeginUpdate()
        For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
            nodeX.Visible = True
        Next
        treeFakturace.EndUpdate()
    End Sub
    Private Sub treeFakturace_AfterSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.AfterSortChangeEventArgs) Handles treeFakturace.AfterSortChange
        ' After a sort the view is scrolled back to the first node.
        treeFakturace.Refresh()
        If treeFakturace.Nodes.Count > 0 Then
            treeFakturace.Nodes.Item(0).BringIntoView()
        End If
    End Sub
    Private Sub treeFakturace_CellValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.CellValueChangedEventArgs) Handles treeFakturace.CellValueChanged
        ' Prepocet and Set_Tlacitka then read the uhradit cells of all rows to refresh the total
        ' and the button.
        e.Node.Update()
        Prepocet()
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Sums the castka cell of each ticked row, skipping DBNull, shows the sum in lblkUhrade with
    ''' literal spaces as group separators and two decimals, and passes it with the currency ID to
    ''' CtlMincovka1. Example: ticked rows of 120.50 and 79.50 give 200. Any exception shows
    ''' "&lt;chyba&gt;" in the label and leaves CtlMincovka1 as it was.
    ''' </summary>
    Private Sub Prepocet()
        Try
            Dim SUMA As Double = 0

            For Each NodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
                If Val(NodeX.Cells("uhradit").Value & "") = 1 Then
                    If Not IsDBNull(NodeX.Cells("castka").Value) Then
                        SUMA = SUMA + NodeX.Cells("castka").Value
                    End If
                End If
            Next

            Me.lblkUhrade.Text = Format(SUMA, "# ### ##0.00")
            Me.CtlMincovka1.InitControl(Core.NETCore.WorldRegions.Currency.Currency.ID, SUMA)

        Catch ex As Exception
            Me.lblkUhrade.Text = "<chyba>"
        End Try
    End Sub

    Private Sub tbStari_Doklady_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbStari_Doklady.ValueChanged
        ' Only the label changes here; the new age limit reaches the query at the next Nacist.
        Me.lblDnyDoklady.Text = Me.tbStari_Doklady.Value & " (dny)"
    End Sub
    ''' <summary>
    ''' Passes the ticked document IDs to Doklad_Storno_Hromadne and reloads only on OK; with
    ''' nothing ticked it shows a translated message instead.
    ''' </summary>
    Private Sub btnStornovat_Click(sender As Object, e As EventArgs) Handles btnStornovat.Click
        Dim id_Doklady As New List(Of Integer)

        For Each NodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
            If Val(NodeX.Cells("uhradit").Value & "") = 1 Then
                id_Doklady.Add(Val(NodeX.Key & ""))
            End If
        Next

        If id_Doklady.Count > 0 Then
            Dim frm As New Doklad_Storno_Hromadne(id_Doklady)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Nejsou označeny žádné doklady ke stornování.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub
    Private Sub lstDriver_ItemCheckStateChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstDriver.ItemCheckStateChanged
        ' Adding checked items during Nacist raises this event, and IsLoading skips the filter at
        ' that point.
        If IsLoading = False Then
            FilterDriver()
        End If
    End Sub
    ''' <summary>
    ''' Shows a row only when its driver ID, taken from the ridic cell Tag, is among the keys of the
    ''' checked lstDriver items; the "-1" item covers documents with no driver. Example: with keys
    ''' -1 and 5 checked, unassigned rows and driver 5's rows stay visible. The outer Finally always
    ''' ends the tree update.
    ''' </summary>
    Private Sub FilterDriver()
        Try

            Try
                Dim listVisible As New List(Of Integer)

                For Each nodeX As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstDriver.CheckedItems
                    listVisible.Add(Val(nodeX.Key))
                Next

                treeFakturace.BeginUpdate()
                For Each nodeX As Infragistics.Win.UltraWinTree.UltraTreeNode In Me.treeFakturace.Nodes
                    If listVisible.Contains(Val(nodeX.Cells("Ridic").Tag & "")) Then
                        nodeX.Visible = True
                    Else
                        nodeX.Visible = False
                    End If
                Next

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try

        Finally
            treeFakturace.EndUpdate()
        End Try
    End Sub
    Private Sub lstDriver_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstDriver.ItemActivated
    End Sub
End Class
