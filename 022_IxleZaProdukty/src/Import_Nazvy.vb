' A Windows form that reads rows from a data source control and, for each row, finds a product
' group by two mapped columns and sets that group's name ID from a third column, all inside an
' import session. The user maps source columns to roles through three combo boxes, which are
' filled when the data source reports its columns. Start runs the loop on the UI thread, and
' DoEvents in SetProgress lets a Stop click set a flag that the loop checks before each row. Three
' Boolean fields hold the run state, which SetTlacitka and SetProgress show in the controls. Two
' further helpers run SQL against the e-shop structure tables over the shared database connection.
Imports Core.NETCore
Imports Core.NETCore.Produkty

Public Class Import_Nazvy
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Started is True while the loop runs. SetTlacitka reads it, and the Start handler checks it
    ''' so a second run cannot begin.
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' Stopped is set by the Stop button and read by the loop, which clears it again before it
    ''' exits.
    ''' </summary>
    Dim Stopped As Boolean = False

    Public Sub New()
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()
        ' Přidejte libovolnou inicializaci za funkci InitializeComponent().
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Loaded = True
        ' Started is still False here, so the progress controls are hidden and the start controls
        ' are enabled.
        SetProgress()
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Each column name is added as both value and display text, so the selected item's DisplayText
    ''' later indexes the data reader directly. With no columns, all three boxes stay empty and
    ''' nothing is selected.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboNazev.Items.Clear()
        Dim Sloupec As String
        For Each Sloupec In Cols
            cbo_CisloSkupiny.Items.Add(Sloupec, Sloupec)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(Sloupec, Sloupec)
            cbo_Vyrobce.SelectedIndex = 0
            cboNazev.Items.Add(Sloupec, Sloupec)
            cboNazev.SelectedIndex = 0
        Next

    End Sub

    ''' <summary>
    ''' The order matters: Started is set and the buttons are locked before the loop begins, so
    ''' pumped clicks on Start are ignored while it runs.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()

    End Sub


    Private Sub StartTHR()
        Dim IDSession As Integer
        Dim SessionOtevrena As Boolean = False
        Try
            ' The session is tied to the source file. SessionOtevrena records that it exists, so
            ' the Catch block ends it only when creation succeeded.
            IDSession = Core.NETCore.Import.ImportSessions.CreateSession("Oprava názvů", "", CtlDataSource1.File)
            SessionOtevrena = True

            Dim CisloSkupiny As String = ""
            Dim Vyrobce As String = ""
            Dim Nazev As String = ""
            Dim I As Integer = 0
            ' Reopen lets every run read from the first row again.
            CtlDataSource1.Reopen()
            While CtlDataSource1.Data.Read
                ' The flag can only change during the DoEvents call in SetProgress, so a stop
                ' takes effect before the next row. The jump skips the later Close but still ends
                ' the session and resets the controls.
                If Stopped Then
                    Stopped = False
                    Started = False
                    CtlDataSource1.Close()
                    GoTo Konec
                End If
                ' Appending "" turns a DBNull field into a string before Trim.
                CisloSkupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                Vyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                ' A row whose group number and producer give no positive ID changes nothing, but
                ' it still advances the progress bar.
                Dim IDSkupina As Integer = Skupina.GetID(CisloSkupiny, Vyrobce)
                If IDSkupina > 0 Then
                    ' When the name box's selected DataValue is "-1", the name step is skipped for
                    ' every row.
                    If cboNazev.SelectedItem.DataValue <> "-1" Then
                        Nazev = Trim(CtlDataSource1.Data(cboNazev.SelectedItem.DisplayText) & "")
                        Dim Zarazeni As Skupina.ZarazeniSkupiny = Core.NETCore.Produkty.Skupina.Zarazeni(IDSkupina)
                        ' The name is looked up or registered under the group's assortment ID, and
                        ' the group's name link is then overwritten with the resulting ID.
                        Dim IDNazev As Integer = Core.NETCore.Produkty.Nazev.GetID(Nazev, True, Zarazeni.IDSortiment, 1)
                        Core.NETCore.Produkty.Skupina.IDNazev(IDSkupina) = IDNazev
                    End If
                Else
                    Dim Err As String = "" & CisloSkupiny & " - " & Vyrobce
                End If
                SetProgress(CtlDataSource1.DataRowsCount, I, "Probíhá import položky " & I & " z " & CtlDataSource1.DataRowsCount & "...")
                I = I + 1

            End While
            CtlDataSource1.Close()
Konec:
            ' The flag is cleared before EndSession, so if EndSession throws, the Catch block does
            ' not end the session a second time.
            SessionOtevrena = False
            Core.NETCore.Import.ImportSessions.EndSession(IDSession, "")
            Started = False
            Stopped = False
            SetProgress()
            ' This lets the hidden progress controls repaint before the buttons are enabled again.
            System.Windows.Forms.Application.DoEvents()
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
            If SessionOtevrena Then
                CtlDataSource1.Close()
                Core.NETCore.Import.ImportSessions.EndSession(IDSession, "")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the ID of the folder whose name matches Name through LIKE under IDParent, and
    ''' inserts it first when it is missing. A new folder gets the current maximum ID plus one (1 in
    ''' an empty table) and level 0. An IDParent of 0 or less drops the parent condition.
    ''' </summary>
    Private Function GetEshopStructure(ByVal Name As String, ByVal IDParent As Integer) As Integer
        Dim Return_Value As Integer
        Dim Command As New SqlClient.SqlCommand
        Try
            Command.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure WHERE Nazev Like @Nazev " & IIf(IDParent > 0, " AND ID_Parent=" & IDParent, "") & ") " & "BEGIN   " & "INSERT INTO        SKLAD_Produkty_EshopStructure " & "                           (" & "                           ID, " & "                           ID_Level, " & "                           ID_Parent, " & "                           ID_Uzivatel, " & "                           Nazev, " & "                           Datum_Vytvoreno, " & "                           Popis, " & "                           Expanded, " & "                           Deleted " & "                           )   " & "SELECT             isnull((SELECT Max(ID) FROM SKLAD_Produkty_EshopStructure) ,0) +1 , " & "                          0 , " & "                          " & IDParent & ", " & "                          " & Core.CurrentConnection.mdCurrent.User.ID & ", " & "                          '" & Core.NETCore.Database.CorrectSQLString(Name, 250) & "', " & "                          GetDate (),  " & "                          '' , " & "                          1, " & "                          0 " & "END " & "SELECT ID FROM SKLAD_Produkty_EshopStructure where Nazev Like @Nazev " & IIf(IDParent > 0, " AND ID_Parent=" & IDParent, "") & " "
            Command.Parameters.AddWithValue("@Nazev", Trim(Name))

            Command.Connection = Database.Connection
            ' An empty result gives Val of "" = 0, which is mapped to -1. After an exception, 0 is
            ' returned.
            Return_Value = CInt(Val(Command.ExecuteScalar & ""))
            If Return_Value = 0 Then
                Return_Value = -1
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Command)
        End Try
        Return Return_Value
    End Function

    ''' <summary>
    ''' The link row is inserted only when this exact group and folder pair is missing, so repeated
    ''' calls leave a single row.
    ''' </summary>
    Private Sub SaveEshopStructureConnection(ByVal IDSkupina As Integer, ByVal IDSlozka As Integer)
        Dim Command As New SqlClient.SqlCommand
        Try
            Command.CommandText = "IF NOT EXISTS (SELECT ID FROM SKLAD_Produkty_EshopStructure_Connection WHERE ID_Skupina=" & IDSkupina & " AND ID_Slozka=" & IDSlozka & ") " & "BEGIN   " & "INSERT INTO        SKLAD_Produkty_EshopStructure_Connection " & "                           (" & "                           ID_Skupina, " & "                           ID_Slozka " & "                           )   " & "SELECT             " & IDSkupina & ", " & "                          " & IDSlozka & " " & "END "
            Command.Connection = Database.Connection
            Command.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Command)
        End Try
    End Sub


    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Maximum is set before Value, so a Value up to the new row count stays in range. The DoEvents
    ''' call is the only point where a Stop click is processed during the import.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        System.Windows.Forms.Application.DoEvents()
    End Sub


    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' This only raises the flag. The loop sees it before it reads the next row.
        Stopped = True
    End Sub


    ''' <summary>
    ''' While a run is in progress, Stop is the only enabled button, and the data source and column
    ''' mapping are locked.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.gbImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.gbImportedData.Enabled = True
            Me.btnStop.Enabled = False

        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel is disabled during an import, so this button cannot close the form in the middle
        ' of the loop.
        Me.Close()
    End Sub
End Class
