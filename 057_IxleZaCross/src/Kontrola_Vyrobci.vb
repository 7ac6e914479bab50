' Lets the user map manufacturer names from a data table that have no match in CROSS_Vyrobci onto
' known manufacturers, and stores those mappings in CROSS_PD_Vyrobci. Nacist must be called first:
' it fills LstNazvy with the unmatched names, and GetPrevodnik then pre-fills each row's proposed
' correction in sub-item 1. Edit, the toolbar and double-click change sub-item 1 of the selected
' row. BtnStart writes every row through SavePrevodnik before closing.
Imports System.Windows.Forms
Imports System.Drawing

Public Class Kontrola_Vyrobci

    Public Sub Nacist(ByVal DB As ADODB.Connection, ByVal Tabulka As String, ByVal PoleVyrobce As String)
        Dim RS As New ADODB.Recordset
        ' Grouping by the field means each distinct value is read once; values that are blank
        ' after trimming or that Test already matches are skipped.
        RS.Open("SELECT " & PoleVyrobce & " from [" & Tabulka & "] GROUP BY " & PoleVyrobce, DB, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        Do Until RS.EOF
            If Test(RS.Fields(PoleVyrobce).Value & "") = False And Trim(RS.Fields(PoleVyrobce).Value & "") <> "" Then
                Dim LST As ListViewItem = LstNazvy.Items.Add(RS.Fields(PoleVyrobce).Value & "")
                ' After these two Add calls, sub-item 1 holds "1" and sub-item 2 is empty;
                ' GetPrevodnik later overwrites sub-item 1.
                LST.SubItems.Add("1")
                LST.SubItems.Add(1).Text = ""
            End If
            RS.MoveNext()
        Loop
        RS.Close()
        GetPrevodnik()
        ' With nothing left to map, the form closes itself reporting OK.
        If LstNazvy.Items.Count = 0 Then
            DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function Test(ByVal Nazev As String) As Boolean
        Dim rs As New ADODB.Recordset
        ' Single quotes are doubled so the name stays inside the SQL literal; the result is True
        ' when at least one row matches by LIKE.
        rs.Open("SELECT * from CROSS_Vyrobci where Nazev like '" & Replace(Nazev & "", "'", "''") & "' ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Nalezen As Boolean = Not rs.EOF
        rs.Close()
        Return Nalezen
    End Function

    Private Sub SavePrevodnik()
        For i As Integer = 0 To LstNazvy.Items.Count - 1
            ' Rows with empty original text are skipped, but an empty correction is still saved.
            If LstNazvy.Items(i).Text <> "" Then
                Dim rs As New ADODB.Recordset

                ' Earlier mappings of this original name are removed first, so the name keeps only
                ' the current choice.
                rs.Open("DELETE     CROSS_PD_Vyrobci WHERE      Vyrobce_Puvodni = '" & Replace(LstNazvy.Items(i).Text, "'", "''") & "' ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                rs.Open("SELECT * from CROSS_PD_Vyrobci " & _
                        "WHERE      Vyrobce_Puvodni = '" & Replace(LstNazvy.Items(i).Text, "'", "''") & "' " & _
                        "AND            Vyrobce_Spravny like '" & Replace(LstNazvy.Items(i).SubItems(1).Text, "'", "''") & "' ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' A row is inserted only when no identical pair exists; the recordset is opened on
                ' the ID from NewID and filled before Update.
                If rs.EOF = True Then
                    rs.Close()
                    rs.Open("SELECT * from CROSS_PD_Vyrobci where ID=" & Core.NETCore.Database.NewID("CROSS_PD_Vyrobci"), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    rs.Fields("Vyrobce_Puvodni").Value = LstNazvy.Items(i).Text
                    rs.Fields("Vyrobce_Spravny").Value = LstNazvy.Items(i).SubItems(1).Text
                    rs.Update()
                    rs.Close()
                End If
                rs = Nothing
            End If
        Next
    End Sub

    Private Sub GetPrevodnik()
        For i As Integer = 0 To LstNazvy.Items.Count - 1
            LstNazvy.Items(i).SubItems(1).Text = IxleZa.Cross.mdi.PrevedVyrobce(LstNazvy.Items(i).Text)
        Next
    End Sub

#Region " Toolbars "
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Set"
                Edit()
            Case "Del"
                Try
                    ' Only the correction is cleared; the row stays and is later saved with an
                    ' empty correction.
                    LstNazvy.SelectedItems(0).SubItems(1).Text = ""
                Catch ex As Exception

                End Try
        End Select
    End Sub

    Private Sub Edit()
        Try
            Dim polozka As Integer = -1
            Dim frm As New IxleZa.Cross.Get_Vyrobce
            frm.AX_Cross_Vyrobci1.Nacist("", -1)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A cancelled dialog, or a zero or non-numeric Tag, leaves polozka at -1, and that
                ' value is still passed to NazevVyrobce below.
                If 0 <> Val(frm.Tag) Then
                    polozka = Val(frm.Tag)
                End If
            End If
            frm.Dispose()
            ' With no selected row, SelectedItems(0) throws after the dialog has already been
            ' shown, and the catch discards the exception.
            LstNazvy.SelectedItems(0).SubItems(1).Text = Core.NETCore.Prevodniky.Cross.NazevVyrobce(polozka)
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub LstNazvy_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstNazvy.DoubleClick
        Edit()
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Saves before closing; DialogResult is not set here, unlike the empty-list path in
        ' Nacist.
        SavePrevodnik()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Closes without saving any changes.
        Me.Close()
    End Sub
End Class
