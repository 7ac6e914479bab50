' Imports matching rules for one supplier from the source chosen in CtlDataSource1 into the
' IOS_PravidlaParovaci table. When the source publishes its columns, four combo boxes list them so
' the user maps a column to each rule field. Start runs StartTHR on the UI thread, which reads
' rows one by one and hands each to CreateItem. The Started and Stopped flags, shared with the
' button handlers and SetTlacitka, decide which controls are enabled and let a Stop click end the
' loop.
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class FIParovaciPravidlo
    ''' <summary>
    ''' Supplier ID set by the constructor; it is written into each new rule's ID_Kontakt and used
    ''' in the duplicate check.
    ''' </summary>
    Private iIDSupplier As Integer = -1
    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while an import runs; BtnStart ignores clicks and SetTlacitka locks the form while it
    ''' is set.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and read once per row by StartTHR, which clears both flags when it
    ''' leaves the loop.
    ''' </summary>
    Private Stopped As Boolean = False

    Sub New(ByVal IDSupplier As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSupplier = IDSupplier
        lblDodavatel.Text = iIDSupplier & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDSupplier)
        SetProgress()
        SetTlacitka()
    End Sub

    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cboTypPravidla.Items.Clear()
        cboIDVyrobce.Items.Clear()
        cboPreklad.Items.Clear()
        cboVzor.Items.Clear()
        Dim itm As String
        ' Every combo gets the same column list, and SelectedIndex is reset to 0 on each pass, so
        ' afterwards the first column is preselected in all four.
        For Each itm In Cols
            cboTypPravidla.Items.Add(itm, itm)
            cboTypPravidla.SelectedIndex = 0
            cboIDVyrobce.Items.Add(itm, itm)
            cboIDVyrobce.SelectedIndex = 0
            cboPreklad.Items.Add(itm, itm)
            cboPreklad.SelectedIndex = 0
            cboVzor.Items.Add(itm, itm)
            cboVzor.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub


    Private Sub StartTHR()
        Try
            Dim TypPrav As String = ""
            Dim Preklad As String = ""
            Dim Vzor As String = ""
            Dim IDVyrobce As Integer = -1
            Dim iC As Integer = 0
            ' The Stopped flag can change here only because SetProgress calls DoEvents after each
            ' row. A stop is noticed after the next Read, so that row is not imported.
            While CtlDataSource1.Data.Read
                If Stopped = True Then
                    Stopped = False
                    Started = False
                    Exit While
                End If
                ' Values come from the columns picked in the combos; appending "" turns a DBNull
                ' into an empty string before trimming.
                TypPrav = Trim(CtlDataSource1.Data(cboTypPravidla.SelectedItem.DisplayText) & "")
                Preklad = Trim(CtlDataSource1.Data(cboPreklad.SelectedItem.DisplayText) & "")
                Vzor = Trim(CtlDataSource1.Data(cboVzor.SelectedItem.DisplayText) & "")
                ' Val reads the leading number, so "12abc" gives 12 and an empty cell gives 0.
                IDVyrobce = CInt(Val(CtlDataSource1.Data(cboIDVyrobce.SelectedItem.DisplayText) & ""))
                CreateItem(TypPrav, IDVyrobce, Preklad, Vzor)
                SetProgress(CtlDataSource1.DataRowsCount, iC, "Probíhá import položky " & iC & " z " & CtlDataSource1.DataRowsCount & "...")
                iC += 1
            End While
            Started = False
            Stopped = False
            SetProgress()
            System.Windows.Forms.Application.DoEvents()
            SetTlacitka()
            Exit Sub
        Catch ex As Exception
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Exit Sub
        End Try
    End Sub

    Private Sub SetProgress()
        UPGTotal.Visible = False
        lblImportInfo.Visible = False
        Exit Sub
    End Sub
    ''' <summary>
    ''' Pumps messages after updating so the form repaints and a Stop click reaches btnStop_Click.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UPGTotal.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UPGTotal.Maximum = Max
        UPGTotal.Value = Value
        System.Windows.Forms.Application.DoEvents()
        Exit Sub
    End Sub
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Started = False Then
            Start()
        Else
            Exit Sub
        End If
    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    ''' <summary>
    ''' Disables start, close, source and mapping panel during a run, so the column mapping cannot
    ''' change mid-import.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started = True Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            pnImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            pnImportedData.Enabled = True
            btnStop.Enabled = False
        End If
        Exit Sub
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub SetButtonLayout()

    End Sub

    Private Sub CreateItem(ByVal Typ As String, ByVal IDVyrobce As Integer, ByVal Preklad As String, ByVal Vzor As String)
        Dim cm As New SqlClient.SqlCommand
        cm.Connection = Database.Connection
        Try
            Dim iID As Integer
            cm.Parameters.AddWithValue("@Typ", Typ)
            ' Check and write both use the first 100 characters, so a 150-character value is
            ' matched and stored by its first 100 only.
            cm.Parameters.AddWithValue("@Preklad", Microsoft.VisualBasic.Strings.Left(Preklad, 100))
            cm.Parameters.AddWithValue("@Vzor", Microsoft.VisualBasic.Strings.Left(Vzor, 100))
            cm.CommandText = "SELECT" & vbTab & vbTab & _
                             "Count(ID) FROM" & vbTab & vbTab & _
                             "IOS_PravidlaParovaci WHERE" & vbTab & vbTab & _
                             "ID_Kontakt=" & iIDSupplier & "  AND " & vbTab & vbTab & vbTab & _
                             "Typ=@Typ AND  " & vbTab & vbTab & vbTab & _
                             "ID_Vyrobce=" & IDVyrobce & " AND  " & vbTab & vbTab & vbTab & _
                             "Preklad=@Preklad AND  " & vbTab & vbTab & vbTab & _
                             "Vzor=@Vzor "
            ' A rule is written only when no row matches supplier, type, maker ID, Preklad and
            ' Vzor, so rerunning the same source adds nothing. The UPDATE on the ID from
            ' Database.NewID changes nothing unless a row with that ID exists.
            If Val(cm.ExecuteScalar() & "") = 0 Then
                iID = Database.NewID("IOS_PravidlaParovaci")
                cm.CommandText = "UPDATE" & vbTab & vbTab & _
                                 "IOS_PravidlaParovaci SET" & vbTab & vbTab & _
                                 "ID_Kontakt=" & iIDSupplier & "," & vbTab & vbTab & vbTab & _
                                 "Typ=@Typ, " & vbTab & vbTab & vbTab & _
                                 "ID_Vyrobce=" & IDVyrobce & ", " & vbTab & vbTab & vbTab & _
                                 "Preklad=@Preklad, " & vbTab & vbTab & vbTab & _
                                 "Vzor=@Vzor WHERE" & vbTab & vbTab & _
                                 "ID=" & iID
                cm.ExecuteNonQuery()
            End If


        Catch ex As Exception
            ' Errors are reported and swallowed per row, so StartTHR goes on with the next row.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Exit Sub
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
