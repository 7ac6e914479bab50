' Lets the user map names that are missing from the SKLAD_CIS_Nazvy list to correct names, then
' saves each mapping to CROSS_PD_Nazvy. The caller runs Nacist first, which fills LstNazvy and
' then pre-fills the correct names through GetPrevodnik. The toolbar and double-click handlers
' edit subitem 1 of the selected row, and only BtnStart writes those rows to the database.
Imports ADODB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.Login
Imports Core.Ciselniky
Imports Core.NETCore
Public Class Kontrola_Nazvy
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' GROUP BY makes each distinct value of PoleNazvu appear once. Values that are blank after
    ''' trimming are skipped, and so are values that Test finds in SKLAD_CIS_Nazvy.
    ''' </summary>
    Public Sub Nacist(ByVal DB As Connection, ByVal Tabulka As String, ByVal PoleNazvu As String)
        Dim Rs As New Recordset
        Rs.Open("SELECT " & PoleNazvu & " from [" & Tabulka & "] GROUP BY " & PoleNazvu, DB, 1, 1)

        While Not Rs.EOF
            If Not Test((Rs.Fields(PoleNazvu).Value & "").ToString) And Not Trim((Rs.Fields(PoleNazvu).Value & "").ToString) = "" Then
                Dim LstItem As ListViewItem
                LstItem = LstNazvy.Items.Add((Rs.Fields(PoleNazvu).Value & "").ToString)
                ' Subitem 1 holds the correct name. Its placeholder "1" is overwritten by
                ' GetPrevodnik once loading finishes.
                LstItem.SubItems.Add("1")
                LstItem.SubItems.Add(1).Text = ""
            End If
            Rs.MoveNext()
        End While
        Rs.Close()
        GetPrevodnik()
    End Sub

    ''' <summary>
    ''' This runs one query per loaded name. Quotes are doubled so that a name such as O'Neil stays
    ''' inside the literal.
    ''' </summary>
    Private Function Test(ByVal Nazev As String) As Boolean
        Dim Rs As New Recordset
        Rs.Open("SELECT * from SKLAD_CIS_Nazvy where Nazev like '" & Replace(Nazev, "'", "''") & "' ", CurrentConnection.mdCurrent.ADO, 2, 3)
        Dim Nalezen As Boolean = Not Rs.EOF
        Rs.Close()
        Return Nalezen
    End Function

    Private Sub SavePrevodnik()
        Dim Rs As Recordset
        For Cnt As Integer = 0 To LstNazvy.Items.Count - 1
            If LstNazvy.Items.Item(Cnt).Text <> "" Then
                Rs = New Recordset
                ' All rows for this original name are removed first, so a second save leaves one
                ' mapping per name instead of piling up rows.
                Rs.Open("DELETE     CROSS_PD_Nazvy WHERE      Nazev_Original = '" & Replace(LstNazvy.Items.Item(Cnt).Text, "'", "''") & "' ", CurrentConnection.mdCurrent.ADO, 2, 3)

                Rs.Open("SELECT * from CROSS_PD_Nazvy WHERE      Nazev_Original = '" & Replace(LstNazvy.Items.Item(Cnt).Text, "'", "''") & "' AND            Nazev_Spravny like '" & Replace(LstNazvy.Items.Item(Cnt).SubItems(1).Text, "'", "''") & "' ", CurrentConnection.mdCurrent.ADO, 2, 3)
                If Rs.EOF Then
                    Rs.Close()
                    Rs.Open("SELECT * from CROSS_PD_Nazvy where ID=" & Database.NewID("CROSS_PD_Nazvy"), CurrentConnection.mdCurrent.ADO, 2, 3)
                    Rs.Fields("Nazev_Original").Value = LstNazvy.Items.Item(Cnt).Text
                    ' An empty correct name, for example after Del, is still stored as a row.
                    Rs.Fields("Nazev_Spravny").Value = LstNazvy.Items.Item(Cnt).SubItems(1).Text
                    Rs.Update()
                    Rs.Close()
                End If
                Rs = Nothing
            End If
        Next

    End Sub
    Private Sub GetPrevodnik()
        For Cnt As Integer = 0 To LstNazvy.Items.Count - 1
            LstNazvy.Items.Item(Cnt).SubItems(1).Text = mdi.PrevedNazevSpravny(LstNazvy.Items.Item(Cnt).Text)
        Next
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Set"
                Edit()
            Case "Del"
                Try
                    ' The exception is swallowed, so the click does nothing when no row is
                    ' selected.
                    LstNazvy.SelectedItems(0).SubItems(1).Text = ""
                Catch ex As Exception
                End Try
        End Select
    End Sub
    Private Sub Edit()
        Try
            ' Any exception, including one from an empty selection, is swallowed and the row stays
            ' unchanged.
            Dim ID_Nazev As Integer = Produkty.Nazev.GetList("")
            LstNazvy.SelectedItems(0).SubItems(1).Text = Produkty.Nazev.Nazev(ID_Nazev)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub LstNazvy_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstNazvy.DoubleClick
        Edit()
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        SavePrevodnik()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without calling SavePrevodnik, so every edit made in the list is discarded.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

End Class
