' Loads a partner's receipts into the invoicing tree, with one checkable top-level node per
' receipt, then has the other methods load their items and totals. One SQL batch does the work in
' two steps: it first gathers the matching receipt IDs into a table variable, then selects the
' display columns for those IDs, newest first. After the reader loop, the distinct IDs go to
' NacistPolozky, and GetFakturaceInfo and Prepocet run in that order. The Finally block closes the
' reader, ends the tree update and refreshes the buttons whether or not loading failed.
Option Explicit On

Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Core.Login.DM
Imports Ixleza.Partneri
Imports Core.Shared
Imports System.Reflection

Imports Core.Ciselniky
Imports Core.NETCore
Imports Core.Ciselniky.DM
Imports Core.Login
Imports Core.Shared.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Core.Security
Imports Infragistics.Win.UltraWinTree
Imports IxleZa
Imports Core.Shared.Extensions

Partial Public Class FrmFakturace
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' When JustReloadItems is True, only the customer control's IDKontakt reassignment is skipped;
    ''' the whole tree is still rebuilt.
    ''' </summary>
    Private Sub Nacist(Optional ByVal JustReloadItems As Boolean = False)
        If JustReloadItems = False Then
            AX_Zakaznik1.IDKontakt = iIDPartner
        End If
        ' DoEvents on both sides of the cursor change lets the wait cursor paint before the
        ' blocking query runs.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Dim SqlCmd As New SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Dim StrDatumExp As String
        ' The cutoff is today at 23:59:59, so anything dispatched at any hour today passes; run at
        ' 10:00, the parameter is still that day's 23:59:59.
        StrDatumExp = " AND Prijemky.Datum_Expedice<=@DatumExpedice "
        SqlCmd.Parameters.AddWithValue("@DatumExpedice", DateSerial(Now.Year, Now.Month, Now.Day).AddHours(23).AddMinutes(59).AddSeconds(59))


        Try
            treeFakturace.BeginUpdate()
            SqlCmd.Parameters.AddWithValue("@IDPartner", iIDPartner)
            SqlCmd.Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            ' The first statement keeps receipts of type 2 from this supplier that have at least
            ' one item with ID_Doklad = -1, since the LEFT JOIN yields a null Pocet otherwise and
            ' null > 0 is false. It also requires ID_Doklad to be non-null and above -2, the
            ' receipt not to be cancelled, and, unless ChkVsechnySklady is checked, the session's
            ' warehouse. In the second statement, Castka sums those same items' foreign-currency
            ' totals and Mena falls back to an empty string.
            SqlCmd.CommandText = "DECLARE @IDs table (ID int)  " & ControlChars.NewLine & ControlChars.NewLine &
                "INSERT INTO	@IDs(ID)  " & ControlChars.NewLine &
                "SELECT			Prijemky.ID  " & ControlChars.NewLine &
                "FROM			DOKLADY_Prijemky Prijemky with (nolock)  " & ControlChars.NewLine &
                "				LEFT JOIN   " & ControlChars.NewLine &
                "				(SELECT Count(ID) as Pocet, ID_Prijemka  FROM DOKLADY_Polozky with (nolock) WHERE ID_Doklad=-1  GROUP BY ID_Prijemka) Polozky   " & ControlChars.NewLine &
                "				ON Polozky.ID_Prijemka=Prijemky.ID   " & ControlChars.NewLine &
                "WHERE			Prijemky.ID_Typ=2 AND   " & ControlChars.NewLine &
                "				Prijemky.ID_Dodavatel=@IDPartner AND  " & ControlChars.NewLine &
                "				Polozky.Pocet >0 AND " & ControlChars.NewLine &
                "				isnull(Prijemky.ID_Doklad,-2)>-2 " & StrDatumExp & " AND " & ControlChars.NewLine &
                "				isnull(Prijemky.Je_Storno,0)=0 " & ControlChars.NewLine &
                "				" & IIf(ChkVsechnySklady.Checked = False, " AND Prijemky.ID_Sklad=@IDSklad ", " ") & " " & vbNewLine & "" & vbNewLine & "" & vbNewLine & "" & vbNewLine & "SELECT      DOKLADY_Prijemky.ID,  " & vbNewLine & "            DOKLADY_Prijemky.ID_Sklad,  " & vbNewLine & "            DOKLADY_Prijemky.ID_Stredisko,  " & vbNewLine & "            DOKLADY_Prijemky.ID_Dodavatel,  " & vbNewLine & "            DOKLADY_Prijemky.Expedovat_sNecim,  " & vbNewLine & "            DOKLADY_Prijemky.Cislo,  " & vbNewLine & "            OBJEDNAVKY.Cislo_Objednavky, " & vbNewLine & "            DOKLADY_Prijemky.Datum,  " & vbNewLine & "            (DOKLADY_Prijemky.Adresa_PRJ_Mesto + ', ' + DOKLADY_Prijemky.Adresa_PRJ_Ulice) as Prijemce ,  " & vbNewLine & "            std_Uzivatele.Uzivatel,  " & vbNewLine & "            DOKLADY_Prijemky.Poznamka,  " &
                "            isnull(Polozky.Castka,0.00) as Castka, " & vbNewLine &
                "			   DOKLADY_Prijemky.ZapujckaDatum, " & vbNewLine &
                "			   DOKLADY_Prijemky.Zapujcka, " & vbNewLine &
                "			   isnull(Meny.Val_2,'') as Mena " &
                "FROM		   DOKLADY_Prijemky  " & vbNewLine &
                "             LEFT OUTER JOIN " & vbNewLine &
                "             DOKLADY ON DOKLADY_Prijemky.ID_Doklad = DOKLADY.ID " & vbNewLine &
                "             LEFT OUTER JOIN " & vbNewLine &
                "             std_Uzivatele ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & vbNewLine &
                "             LEFT OUTER JOIN " & vbNewLine &
                "             PROVOZOVNY_CIS_Sklady ON DOKLADY_Prijemky.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " & vbNewLine &
                "             LEFT OUTER JOIN " & vbNewLine &
                "             PROVOZOVNY_CIS_Strediska ON DOKLADY_Prijemky.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & vbNewLine &
                "             LEFT JOIN " & vbNewLine &
                "             OBJEDNAVKY with (nolock) ON DOKLADY_Prijemky.ID_Objednavka=OBJEDNAVKY.ID " & vbNewLine &
                "             LEFT JOIN (SELECT Count(ID) as Pocet, ID_Prijemka , Sum(isnull(Cena_Celkem_PoSleve_Cizi,0.00)) as Castka FROM DOKLADY_Polozky with (nolock) WHERE ID_Doklad=-1 GROUP BY ID_Doklad, ID_Prijemka) Polozky " & vbNewLine &
                "             ON Polozky.ID_Prijemka=DOKLADY_Prijemky.ID " & vbNewLine &
                "             LEFT OUTER JOIN " & vbNewLine &
                "             a_Ciselnik Meny with (nolock) ON DOKLADY_Prijemky.ID_Mena_Cizi = Meny.ID " & vbNewLine &
                "WHERE		DOKLADY_Prijemky.ID in (SELECT ID FROM @IDs) " & vbNewLine &
                "ORDER BY		DOKLADY_Prijemky.ID Desc "
            ' Collects each receipt ID once, to be passed to NacistPolozky after the loop.
            Dim ListPrijemek As New List(Of Integer)
            SqlCmd.Connection = Core.NETCore.Database.Connection
            Reader = SqlCmd.ExecuteReader()
            'Fill Grid
            treeFakturace.Nodes.Clear()
            Dim Node As UltraTreeNode
            While Reader.Read()
                If ListPrijemek.Contains(Reader("ID")) = False Then
                    ListPrijemek.Add(Reader("ID"))
                End If
                ' The node key is the receipt ID with a "_V" suffix, for example 123_V.
                Node = New UltraTreeNode(Reader("ID") & "_V")
                treeFakturace.Nodes.Add(Node)
                ' With an empty iSelectedList every non-loan receipt starts checked; otherwise
                ' only the listed IDs do. Loan receipts always start unchecked, while a null
                ' Zapujcka becomes "" and Val gives 0, so it counts as not a loan.
                If iSelectedList.Count = 0 And Val(Reader("Zapujcka") & "") = 0 Then
                    Node.Cells("Vydat").Value = CheckState.Checked
                Else
                    If iSelectedList.Contains(Reader("ID")) And Val(Reader("Zapujcka") & "") = 0 Then
                        Node.Cells("Vydat").Value = CheckState.Checked
                    Else
                        Node.Cells("Vydat").Value = CheckState.Unchecked
                    End If
                End If
                Node.Cells("cislo").Value = Reader("Cislo")
                Node.Cells("Objednavka").Value = Reader("Cislo_Objednavky")
                ' Appending "" turns a DBNull into an empty string before Trim.
                Node.Cells("Datum").Value = Trim(Reader("Datum") & "")
                Node.Cells("Prijemce").Value = Trim(Reader("Prijemce") & "")
                Node.Cells("Vydal").Value = Trim(Reader("Uzivatel") & "")
                Node.Cells("Poznamka").Value = Trim(Reader("Poznamka") & "")
                Node.Cells("Castka").Value = Reader("Castka")
                Node.Cells("Mena").Value = Reader("Mena")
                ' Only a negative amount is shown in crimson. Castka is never null here, because
                ' the query wraps it in isnull.
                If Reader("Castka") < 0 Then Node.Cells("Castka").Appearance.ForeColor = Drawing.Color.Crimson
                Node.Cells("Poznamka").Appearance.ForeColor = Drawing.Color.Crimson

                ' A loan receipt is marked "Z", and if its loan date lies in the future the node
                ' is disabled so it cannot be used yet.
                If Val(Reader("Zapujcka") & "") = 1 Then
                    Node.Cells("Info").Value = "Z"
                    If IsDBNull(Reader("ZapujckaDatum")) = False Then
                        If Reader("ZapujckaDatum") > Now Then
                            Node.Enabled = False
                        End If
                    End If
                End If
                ' Child nodes under this receipt use the "Polozky" column set.
                Node.Nodes.Override.ColumnSet = treeFakturace.ColumnSettings.ColumnSets("Polozky")
            End While
            ' Items are loaded only after all receipt nodes exist, and the summary and
            ' recalculation follow them.
            NacistPolozky(ListPrijemek)
            GetFakturaceInfo()
            Prepocet()
        Catch ex As Exception
            ' The error is handled here, and the Finally block below still runs.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Closing happens in Finally so the reader is released even when the query or the loop
            ' throws; EndUpdate pairs with the BeginUpdate at the start of the Try.
            Core.NETCore.Database.Close(Reader, SqlCmd)
            treeFakturace.EndUpdate()
            Me.Set_Tlacitka()
        End Try

        ' The cursors are restored after the Try block, so they also return to default after a
        ' handled error.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

End Class
