' Reposts the accounting entries, and optionally the VAT entries, for every record of one chosen
' month and year. The constructor fills the month and year combos. The Start handler reads the
' selected values and, for each ticked checkbox, selects the IDs of the matching records and
' passes each ID to a Core posting routine. One ADO recordset is shared by all blocks: each block
' opens it, walks it, closes it and ends its progress before the next block starts. Blocks run in
' fixed order, and unticked ones are skipped.
Imports Ixleza.Controls
Imports Core

Public Class frmNastroje

    ''' <summary>
    ''' Both combos are filled after InitializeComponent, because they must already exist. The
    ''' current month and current year are passed as the values to select, so the form opens on
    ''' today's period.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'uprava kombu mesicu
        Periody.UI.SeznamMesicu(CboMesic, Now.Month, False, True)

        'uprava kombu pro roky
        Periody.UI.SeznamRoku(cboRok, Now.Year, False)

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Every block below filters by the month and year values read from the combos at click time.
    ''' The VAT-rate update and each reposting block run only if their checkbox is ticked, and they
    ''' run in the order written. The task indicator is hidden once all blocks have finished.
    ''' </summary>
    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        ' ADO CommandTimeout is measured in seconds. It is raised to 60000 on the shared
        ' connection so that long reposting commands are not cut off by the default limit.
        Core.CurrentConnection.mdCurrent.ADO.CommandTimeout = 60000
        ' A single recordset is reused by every block. This works only because each block closes
        ' it before the next block opens it, since ADO raises an error when Open is called on a
        ' recordset that is already open.
        Dim rs As New ADODB.Recordset

        ' The daily VAT rates for the chosen year and month are updated before any document is
        ' reposted.
        If chkOpraitKurzyDPH.Checked Then Core.NETCore.Accounting.VAT.VATAccounting.AktualizovatDenniKurzProDPH(cboRok.SelectedItem.DataValue, CboMesic.SelectedItem.DataValue)

        If chkPrijateDoklady.Checked Then 'Přijaté  doklady

            ' Selects received documents by their accounting month and year (UCT_Mesic and
            ' UCT_Rok), skipping two kinds: received documents and received payments. A keyset
            ' cursor is used so that RecordCount and AbsolutePosition return real values for the
            ' progress bar.
            rs.Open("SELECT ID FROM   DOKLADY with (nolock) WHERE  UCT_Mesic=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
            "       UCT_Rok=" & CInt(cboRok.SelectedItem.DataValue) & " AND " & _
            "       ID_TypDokladu=" & Core.NETCore.Doklady.Vydane.Enums.Typy.Prijate & " AND " & _
            "       ID_DruhDokladu<>" & Core.NETCore.Doklady.Vydane.Enums.Druhy.PrijateDoklady & "  AND " & _
            "       ID_DruhDokladu<>" & Core.NETCore.Doklady.Vydane.Enums.Druhy.PrijataPlatba & " " & _
            "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            ' If the query returns no rows, EOF is already true. The loop body is then skipped,
            ' and only the closing progress call runs.
            Do While Not rs.EOF

                ' Progress is reported as total and position. AbsolutePosition starts at 1, so
                ' with 250 rows the bar moves from 1/250 to 250/250.
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování dokladů")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(rs("ID").Value)

                'dph
                If chkDPHPrijateDoklady.Checked Then Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(rs("ID").Value)

                ' Without MoveNext, EOF would never become true and the same ID would be reposted
                ' forever.
                rs.MoveNext()

            Loop
            ' The recordset is closed here so the next ticked block can open it again.
            rs.Close()

            ' Ends the progress display for this block, so each block shows its own progress run.
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        If chkVydaneDoklady.Checked Then 'Vydané doklady
            ' Selects issued documents of the accounting period, of all kinds. Accounting is
            ' always reposted, while VAT is reposted only if its own checkbox is ticked.
            rs.Open("SELECT ID FROM   DOKLADY with (nolock) WHERE  UCT_Mesic=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
            "       UCT_Rok=" & CInt(cboRok.SelectedItem.DataValue) & " AND " & _
            "       ID_TypDokladu=" & Core.NETCore.Doklady.Vydane.Enums.Typy.Vydane & " " & _
            "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování vydaných dokladů")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(rs("ID").Value)

                'dph
                If chkDPHVydaneDoklady.Checked Then Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(rs("ID").Value)

                rs.MoveNext()

            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        'SKLADOVE PRIJEMKY
        If chkPrijemky.Checked Then
            ' Warehouse receipts are filtered by the calendar month and year of Datum, not by an
            ' accounting period. Only rows whose movement type is a receipt are taken.
            rs.Open("SELECT ID FROM   DOKLADY_Prijemky with (nolock) WHERE  Year(Datum)=" & CInt(cboRok.SelectedItem.DataValue) & " AND " & _
              "       Month(Datum)=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
              "       ID_Typ=" & Core.NETCore.Warehouse.Enums.DruhPohybu.Prijemka & " " & _
              "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování příjemek")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatPrijemku(rs("ID").Value)

                rs.MoveNext()

            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        'SKLADOVE VYDEJKY
        If chkVydejky.Checked Then
            ' Reads the same table as the receipts block, but the movement-type filter selects
            ' issues instead. Each issue is reposted through the same routine as a receipt.
            rs.Open("SELECT ID FROM   DOKLADY_Prijemky with (nolock) WHERE  Year(Datum)=" & CInt(cboRok.SelectedItem.DataValue) & " AND " & _
              "       Month(Datum)=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
              "       ID_Typ=" & Core.NETCore.Warehouse.Enums.DruhPohybu.Vydejka & " " & _
              "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování příjemek")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatPrijemku(rs("ID").Value)

                rs.MoveNext()

            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        If chkUhrady.Checked Then
            ' Payments are selected by the month and year of Datum. Every payment in the period is
            ' taken, with no type filter.
            rs.Open("SELECT ID FROM   DOKLADY_Uhrady with (nolock) WHERE  Month(Datum)=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
              "       Year(Datum)=" & CInt(cboRok.SelectedItem.DataValue) & " " & _
              "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování úhrad")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatUhradu(rs("ID").Value)

                rs.MoveNext()

            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        If chkZapocty.Checked Then
            ' Selects documents of the application-sheet kind in the accounting period. These are
            ' reposted with accounting only; no VAT reposting is done for them.
            rs.Open("SELECT ID FROM   DOKLADY with (nolock) WHERE  UCT_Mesic=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
             "       UCT_Rok=" & CInt(cboRok.SelectedItem.DataValue) & " AND " & _
             "       ID_DruhDokladu=" & Core.NETCore.Doklady.Vydane.Enums.Druhy.ApplikacniList & " " & _
             "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování úhrad")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(rs("ID").Value)

                rs.MoveNext()
            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        If chkFactoring.Checked Then
            ' Same pattern as the block above, but for documents of the factoring kind, again with
            ' accounting only.
            rs.Open("SELECT ID FROM   DOKLADY with (nolock) WHERE  UCT_Mesic=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
             "       UCT_Rok=" & CInt(cboRok.SelectedItem.DataValue) & " AND " & _
             "       ID_DruhDokladu=" & Core.NETCore.Doklady.Vydane.Enums.Druhy.Factoring & " " & _
             "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování úhrad")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(rs("ID").Value)

                rs.MoveNext()
            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        If chkSmlouvy.Checked Then
            ' The contract kind is taken from the Core.Shared enum, not the NETCore enum used by
            ' the other blocks.
            rs.Open("SELECT ID FROM   DOKLADY with (nolock) WHERE  UCT_Mesic=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
             "       UCT_Rok=" & CInt(cboRok.SelectedItem.DataValue) & " AND " & _
             "       ID_DruhDokladu=" & Core.Shared.Doklady.Enums.Druhy.Smlouva & " " & _
             "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Přeúčtování úhrad")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatDoklad(rs("ID").Value)

                ' VAT is reposted for each contract only when its own checkbox is ticked, after
                ' that contract's accounting has been reposted.
                If chkDPHSmlouvy.Checked Then 'dph
                    Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatDoklad(rs("ID").Value)
                End If

                rs.MoveNext()
            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        'zalohove doklady
        If chkDanDokladyNaPrijatouPlatbu.Checked Then
            ' Selects tax documents for received advance payments by the month and year of Datum.
            ' Each one is reposted with a dedicated accounting routine, and VAT is reposted only
            ' when its checkbox is ticked.
            rs.Open("SELECT ID FROM   DOKLADY_Zalohy_DPHDoklady with (nolock) WHERE  Month(Datum)=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
             "       year(Datum)=" & CInt(cboRok.SelectedItem.DataValue) & "  " & _
            "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Daňových dokladů na přijatou platbu")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatZalohuDPHDoklad(rs("ID").Value)

                'dph
                If chkDPHDanDokladyNaZalohy.Checked Then Core.NETCore.Accounting.VAT.VATAccounting.PreuctovatZalohuDPHDoklad(rs("ID").Value)

                rs.MoveNext()
            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        'proucovani zalohovych faktur
        If chkProuctovaniZaloh.Checked Then
            ' Selects advance-link records by the month and year of Datum. Each link is passed to
            ' the routine that posts the advance against its tax document.
            rs.Open("SELECT ID FROM   DOKLADY_VAZBY_Zalohy with (nolock) WHERE  Month(Datum)=" & CInt(CboMesic.SelectedItem.DataValue) & " AND " & _
             "       year(Datum)=" & CInt(cboRok.SelectedItem.DataValue) & "  " & _
            "       ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            Do While Not rs.EOF
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(rs.RecordCount, rs.AbsolutePosition, "Proúčtování záloh k daňovým dokladům")

                'uctovani
                Core.NETCore.Accounting.Uctovani.PreuctovatZalohu(rs("ID").Value)

                rs.MoveNext()
            Loop
            rs.Close()

            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Core.NETCore.UserInterface.ProgressLevel.End)
        End If

        ' By this point every block has closed the recordset. Setting it to Nothing releases the
        ' reference before the task indicator is hidden.
        rs = Nothing

        Core.NETCore.UserInterface.UI.TaskHide()

    End Sub

    Private Sub frmNastroje_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
