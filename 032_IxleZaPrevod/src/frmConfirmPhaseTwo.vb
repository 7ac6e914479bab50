' Lists the lines of one transfer document that are marked valid and have no receipt yet, and lets
' the user confirm how much of each line was received. The constructor stores the transfer ID,
' loads the rows into lstCarModels through Nacist, then focuses the list and activates its first
' item. Double-click or Enter opens frmConfirmPhaseTwoEdit for the selected row, and on OK the
' row's received quantity and difference are rewritten. The shown code only reads from the
' database; OK and Storno just close the form with a DialogResult for the caller to act on.
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports System.Data.SqlClient

Public Class frmConfirmPhaseTwo
    Dim iIDPrevod As Integer = -1

#Region "Form Control Code"

    Public Sub New(ByVal IDPrevod As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDPrevod = IDPrevod

        ' Runs after the ID is assigned so the query filters on it, and after InitializeComponent
        ' so the list and its subitem columns already exist.
        Nacist()
        lstCarModels.Focus()
        ' Activating item 0 of an empty list would fail, so this is skipped when the query returns
        ' no rows.
        If lstCarModels.Items.Count > 0 Then
            lstCarModels.Items(0).Activate()
        End If
    End Sub
#End Region

#Region "Initial Loading"

    Private Sub Nacist()

        ' DoEvents on both sides of the cursor change lets the wait cursor show before the
        ' blocking query starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' An empty image size keeps the details view from reserving space for item icons.
            lstCarModels.ViewSettingsDetails.ImageSize = Size.Empty


            ' The WHERE keeps only lines of this transfer with Valid = 1 whose ID_Prijemka is NULL
            ' or -1, since isnull maps NULL to -1. Every join is a LEFT join, so a line still
            ' appears when its product, warehouse, supplier or unit lookup has no match; those
            ' columns then come back NULL.
            Dim strSqlSelect As String = "SELECT     " & _
                     " DOKLADY_Prevody_Polozky.ID, " & _
                        "DOKLADY_Prevody_Polozky.ID_Prevod, " & _
                        "DOKLADY_Prevody_Polozky.ID_Prijemka, " & _
                     "DOKLADY_Prevody_Polozky.Z_ID_Produkt , " & _
                     "DOKLADY_Prevody_Polozky.Z_ID_Podprodukt, " & _
                     "DOKLADY_Prevody_Polozky.Z_ID_SkladKarta, " & _
                     "DOKLADY_Prevody_Polozky.Z_ID_Sklad, " & _
                        "DOKLADY_Prevody_Polozky.ID_Vydejka, " & _
                        "DOKLADY_Prevody_Polozky.C_ID_Produkt , " & _
                     "DOKLADY_Prevody_Polozky.C_ID_Podprodukt, " & _
                     "DOKLADY_Prevody_Polozky.C_ID_SkladKarta, " & _
                     "DOKLADY_Prevody_Polozky.C_ID_Sklad, " & _
                     "DOKLADY_Prevody_Polozky.Valid, " & _
                     "CASE WHEN isnull(DOKLADY_Prevody_Polozky.Valid,0)=1 THEN 1 ELSE 0 END as JeProvedeno, " & _
                     "Skupiny.TecDoc_BrandName as Znacka, " & _
                     "PodProduktZdroj.Kod_Zbozi              Kod_Produktu_Zdroj , " & _
                     "ProduktZdroj.Kod_Zbozi              Kod_Zbozi_Zdroj , " & _
                     "ProduktZdroj.Nazev_Polozky          Nazev_Zdroj , " & _
                     "DodavatelZdroj.JeDodavatel_Zkratka  Zkratka_Zdroj , " & _
                     "SkladZdroj.Number + '-' + SkladZdroj.Name as                  Sklad_Zdroj  , " & _
                     "ProduktCil.Kod_Zbozi                Kod_Zbozi_Cil, " & _
                     "ProduktCil.Nazev_Polozky            Nazev_Cil, " & _
                     "DodavatelCil.JeDodavatel_Zkratka    Zkratka_Cil, " & _
                     "SkladCil.Number + '-' + SkladCil.Name as                    SkladCil  , " & _
                     "Mnozstvi, " & _
                     "a_Ciselnik.Val_3 as MJednotka, " & _
                     "Cena_MJ, " & _
                     "Cena_Celkem, " & _
                "'' as Vydano, " & _
                "'' as Prijato " & _
        "FROM       DOKLADY_Prevody_Polozky " & _
                     "LEFT OUTER JOIN " & _
                         "std_Produkty as ProduktZdroj " & _
                         "ON DOKLADY_Prevody_Polozky.Z_ID_Produkt=ProduktZdroj.ID " & _
                     "LEFT OUTER JOIN " & _
                         "std_Produkty as ProduktCil " & _
                         "ON DOKLADY_Prevody_Polozky.C_ID_Produkt=ProduktCil.ID " & _
                        "LEFT JOIN " & _
                         "SKLAD_Produkty Skupiny " & _
                         "ON DOKLADY_Prevody_Polozky.Z_ID_Produkt=Skupiny.ID " & _
                        " " & _
                     "LEFT OUTER JOIN " & _
                         "SKLAD_Produkty as PodproduktZdroj " & _
                         "ON DOKLADY_Prevody_Polozky.Z_ID_Podprodukt=PodproduktZdroj.ID " & _
                     "LEFT OUTER JOIN " & _
                         "SKLAD_Produkty as PodproduktCil " & _
                         "ON DOKLADY_Prevody_Polozky.C_ID_Podprodukt=PodproduktCil.ID " & _
                        " " & _
                     "LEFT OUTER JOIN " & _
                         "SYSTEM_Kontakty as DodavatelZdroj " & _
                         "ON PodproduktZdroj.ID_Dodavatel=DodavatelZdroj.ID " & _
                     "LEFT OUTER JOIN " & _
                         "SYSTEM_Kontakty as DodavatelCil " & _
                         "ON PodproduktCil.ID_Dodavatel=DodavatelCil.ID " & _
                        " " & _
                     "LEFT OUTER JOIN " & _
                         "PROVOZOVNY_CIS_Sklady as SkladZdroj " & _
                         "ON DOKLADY_Prevody_Polozky.Z_ID_Sklad=SkladZdroj.ID " & _
                     "LEFT OUTER JOIN " & _
                         "PROVOZOVNY_CIS_Sklady as SkladCil " & _
                         "ON DOKLADY_Prevody_Polozky.C_ID_Sklad=SkladCil.ID " & _
                        " " & _
                     "LEFT OUTER JOIN " & _
                         "a_Ciselnik " & _
                         "ON DOKLADY_Prevody_Polozky.ID_MJednotka=a_Ciselnik.ID " & _
                     "LEFT OUTER JOIN " & _
                         "DOKLADY_Prijemky " & _
                         "ON DOKLADY_Prevody_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID " & _
        "WHERE      DOKLADY_Prevody_Polozky.ID_Prevod=@IDPrevod AND isnull(DOKLADY_Prevody_Polozky.ID_Prijemka,-1)=-1 AND isnull(Valid,0)=1 "

            Dim cmdSql As New SqlCommand(strSqlSelect, Database.Connection)
            ' The ID goes in as a parameter rather than being concatenated into the SQL text.
            cmdSql.Parameters.AddWithValue("@IDPrevod", iIDPrevod)
            Dim rdrSql As SqlDataReader = cmdSql.ExecuteReader()

            Dim itmX As Infragistics.Win.UltraWinListView.UltraListViewItem

            While rdrSql.Read()
                ' The item key is the transfer line's ID as text.
                itmX = New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(rdrSql.Item("ID")))
                ' Joining the value with an empty string turns a DBNull from the left joins into
                ' text, so the assignment does not fail on missing lookups.
                itmX.Value = rdrSql.Item("Kod_Produktu_Zdroj") & "".Trim
                lstCarModels.Items.Add(itmX)
                itmX.SubItems("Skupina").Value = rdrSql.Item("Kod_Zbozi_Zdroj") & "".Trim
                itmX.SubItems("Znacka").Value = rdrSql.Item("Znacka") & "".Trim
                itmX.SubItems("Nazev").Value = rdrSql.Item("Nazev_Zdroj") & "".Trim
                itmX.SubItems("Dodavatel").Value = rdrSql.Item("Zkratka_Zdroj") & "".Trim
                ' Issued and received both start at the line quantity and the difference at zero;
                ' for example a quantity of 5 shows as 5.00, 5.00 and 0.00.
                itmX.SubItems("Vydej").Value = Format(Database.cSysnum(rdrSql.Item("Mnozstvi") & ""), "#0.00")
                itmX.SubItems("Prijem").Value = Format(Database.cSysnum(rdrSql.Item("Mnozstvi") & ""), "#0.00")
                itmX.SubItems("Rozdil").Value = Format(0.0, "#0.00")
                itmX.SubItems("MJ").Value = rdrSql.Item("MJednotka") & "".Trim
                ' Every loaded line starts checked.
                itmX.CheckState = CheckState.Checked
            End While

            Database.Close(rdrSql, cmdSql)

        Catch ex As Exception
            ' Errors go to ErrorHandler with the current method. The cursor reset below sits
            ' outside the Try, so it still runs after an error.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

#End Region

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The caller reads this DialogResult.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lstCarModels_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCarModels.DoubleClick
        EditItem()
    End Sub

    Private Sub lstCarModels_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lstCarModels.KeyPress
        ' Character 13 is Enter, so the keyboard opens the same editor as a double-click.
        If Asc(e.KeyChar) = 13 Then EditItem()
    End Sub

    Private Sub EditItem()
        ' With nothing selected the call does nothing.
        If lstCarModels.SelectedItems.Count > 0 Then
            ' The dialog receives the issued quantity, the current received quantity and the unit.
            ' Because received is read back from the list, a second edit starts from the last
            ' confirmed value rather than the loaded one.
            Dim f As New frmConfirmPhaseTwoEdit( _
            Database.cSysnum(lstCarModels.SelectedItems(0).SubItems("Vydej").Value & ""), _
            Database.cSysnum(lstCarModels.SelectedItems(0).SubItems("Prijem").Value & ""), _
              lstCarModels.SelectedItems(0).SubItems("MJ").Value & "")
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The new received value is stored with two decimals, like the values set during
                ' loading.
                lstCarModels.SelectedItems(0).SubItems("Prijem").Value = Format(f.nmPrijem.Value, "#0.00")
                ' The difference is received minus issued, and issued is never changed here; for
                ' example issued 5.00 and received 4.50 give -0.50.
                lstCarModels.SelectedItems(0).SubItems("Rozdil").Value = Format(f.nmPrijem.Value - Database.cSysnum(lstCarModels.SelectedItems(0).SubItems("Vydej").Value & ""), "#0.00")
            End If
        End If

    End Sub
End Class
