''' <summary>
''' Edits the period and cost-centre settings of one UCTO_VYKAZ_Rozvaha row and fills its items by
''' running the sp_UCTO_Rozvaha stored procedure. The constructor fills the month, year and
''' cost-centre lists and selects yearly mode. The three option buttons and the cost-centre check
''' box only switch which inputs are enabled, through SetTlacitka. Nothing is written until the form
''' closes: with OK, ValidateForm runs generation for the chosen mode and, only if that succeeds,
''' Ulozit saves the header fields; if generation fails, the close is cancelled. Closing any other
''' way deletes the row when the dialog was opened in add-new mode, while Zapsat, VypocetSouctu and
''' GenerovatMinule add amounts into UCTO_VYKAZ_Rozvaha_Polozky items of a statement.
''' </summary>
Public Class Add_Rozvaha
    Inherits Ixleza.Controls.IForm
    '******************************************************************************************************************************************************
    '                   Soubor:     Add_Rozvaha.vb
    '
    '******************************************************************************************************************************************************
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        iID = ID
        Me.AddNewMode = AddNewMode
        ' The lists open on the current month and year, and both year lists span 1990 to 2050.
        Core.Periody.UI.SeznamMesicu(CboMesic, Now().Month, True, True)
        Core.Periody.UI.SeznamRoku(CboRok, 1990, 2050, Now().Year, True)
        Core.Periody.UI.SeznamRoku(CboRokMesic, 1990, 2050, Now().Year, True)
        Nacist_Strediska()
        Me.DT_Od.Value = Now()
        Me.DT_Do.Value = Now()
        ' Yearly mode is the default; SetTlacitka runs at the end so the enabled inputs match it.
        Me.OptRok.Checked = True
        Nacist()
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Fills CboStredisko with the cost centres of the current establishment, sorted by Number, and
    ''' stores each cost-centre ID in DataValue and Tag. The session's current cost centre is
    ''' preselected; if it is not in the list, the first item is taken, and an empty list leaves
    ''' nothing selected. Any error is swallowed, which leaves the list as far as it got.
    ''' </summary>
    Public Sub Nacist_Strediska()
        Try
            Dim i As Integer
            Dim RS As New ADODB.Recordset
            Dim S As Infragistics.Win.ValueListItem
            RS.Open("SELECT * from PROVOZOVNY_CIS_Strediska where ID_Provozovna=" & Core.CurrentConnection.mdCurrent.IDProvozovna & " order by Number", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            CboStredisko.Items.Clear()
            While Not RS.EOF
                S = New Infragistics.Win.ValueListItem
                ' Appending "" turns a null field into text before Trim, and Number 12 with Nazev
                ' Main displays as 'Středisko : [12] Main'.
                S.DisplayText = "Středisko : [" & Trim(RS.Fields("Number").Value & "") & "] " & Trim(RS.Fields("Nazev").Value & "")
                S.DataValue = RS.Fields("ID").Value
                S.Tag = RS.Fields("ID").Value
                Me.CboStredisko.Items.Add(S)
                RS.MoveNext()
            End While
            RS.Close()
            For i = 0 To CboStredisko.Items.Count - 1
                ' Exit Sub returns at the first match, so the fallback to index 0 below is
                ' skipped.
                If CboStredisko.Items(i).DataValue = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then CboStredisko.SelectedIndex = i : Exit Sub
            Next
            If CboStredisko.Items.Count > 0 Then CboStredisko.SelectedIndex = 0
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' ID of the statement row this dialog works on; it stays -1 until the constructor sets it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' When True, closing without OK deletes the row with ID iID.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Public Sub Nacist()
        Dim RS As New ADODB.Recordset
        RS.Open("SELECT * from UCTO_VYKAZ_Rozvaha WHERE ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        RS.Close() : RS = Nothing
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Writes the header fields of the existing row, and nothing is saved when no row has ID iID.
    ''' Errors are shown in a message box and not rethrown, so the form still closes after a failed
    ''' save.
    ''' </summary>
    Private Sub Ulozit()
        Try
            Dim RS As New ADODB.Recordset
            RS.Open("SELECT * from UCTO_VYKAZ_Rozvaha WHERE ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                RS.Fields("Nazev").Value = Me.TxtPoznamka.Text
                RS.Fields("ID_Uzivatel").Value = Core.CurrentConnection.mdCurrent.User.ID
                RS.Fields("Datum_Sestaveni").Value = Core.DateTime.ServerDateTime.ServerDate
                ' ID_Typ records the mode as 1 year, 2 month or 3 date range, the same codes the
                ' Generovat methods pass to sp_UCTO_Rozvaha.
                If Me.OptRok.Checked Then
                    RS.Fields("Obdobi_Rok").Value = Me.CboRok.SelectedItem.DataValue
                    RS.Fields("Obdobi_Mesic").Value = -1
                    RS.Fields("ID_Typ").Value = 1
                    ' The statement date is the year's last day, so year 2023 gives 31 Dec 2023.
                    RS.Fields("Datum_Rozvaha").Value = DateSerial(Me.CboRok.SelectedItem.DataValue, 12, 31)
                ElseIf Me.OptMesic.Checked Then
                    RS.Fields("Obdobi_Rok").Value = Me.CboRokMesic.SelectedItem.DataValue
                    RS.Fields("Obdobi_Mesic").Value = Me.CboMesic.SelectedItem.DataValue
                    RS.Fields("ID_Typ").Value = 2
                    ' The statement date is the month's last day found with DaysInMonth: year 2024
                    ' with month 2 gives 29 Feb 2024, and month 4 gives 30 Apr 2024.
                    RS.Fields("Datum_Rozvaha").Value = DateSerial(Me.CboRokMesic.SelectedItem.DataValue, Me.CboMesic.SelectedItem.DataValue, Date.DaysInMonth(Me.CboRokMesic.SelectedItem.DataValue, Me.CboMesic.SelectedItem.DataValue))
                ElseIf Me.OptDatum.Checked Then
                    ' Range mode stores -1 for year and month, keeps both range dates, and dates
                    ' the statement at the range end.
                    RS.Fields("Obdobi_Rok").Value = -1
                    RS.Fields("Obdobi_Mesic").Value = -1
                    RS.Fields("Datum_Od").Value = Me.DT_Od.Value
                    RS.Fields("Datum_Do").Value = Me.DT_Do.Value
                    RS.Fields("ID_Typ").Value = 3
                    RS.Fields("Datum_Rozvaha").Value = Me.DT_Do.Value
                End If
                ' ID_Stredisko is written from the combo in every mode, whether or not
                ' ChkStredisko is checked.
                RS.Fields("ID_Stredisko").Value = Me.CboStredisko.SelectedItem.DataValue
                RS.Update()
            End If
            RS.Close()
            RS = Nothing
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' OK only sets the result, and generating and saving happen in the Closing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' A Cancel result makes the Closing handler delete the row when the dialog was opened in
    ''' add-new mode.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs generation for the checked mode and returns whether it finished without an exception.
    ''' An unchecked ChkStredisko passes -1 as the cost centre, and a combo with no selection throws
    ''' here and is reported like any other error.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            If Me.OptRok.Checked Then
                If Me.ChkStredisko.Checked Then
                    Call GenerovatRok(iID, Me.CboRok.SelectedItem.DataValue, Me.CboStredisko.SelectedItem.DataValue)
                Else
                    Call GenerovatRok(iID, Me.CboRok.SelectedItem.DataValue, -1)
                End If
            End If
            If Me.OptMesic.Checked Then
                If Me.ChkStredisko.Checked Then
                    Call GenerovatMesic(iID, Me.CboRokMesic.SelectedItem.DataValue, Me.CboMesic.SelectedItem.DataValue, Me.CboStredisko.SelectedItem.DataValue)
                Else
                    Call GenerovatMesic(iID, Me.CboRokMesic.SelectedItem.DataValue, Me.CboMesic.SelectedItem.DataValue, -1)
                End If
            End If
            If Me.OptDatum.Checked Then
                If Me.ChkStredisko.Checked Then
                    Call GenerovatDatum(iID, Me.DT_Od.Value, Me.DT_Do.Value, Me.CboStredisko.SelectedItem.DataValue)
                Else
                    Call GenerovatDatum(iID, Me.DT_Od.Value, Me.DT_Do.Value, -1)
                End If
            End If
        Catch
            ' Exceptions rethrown by the Generovat methods arrive here after HandleErr has
            ' processed them, and returning False keeps the dialog open.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' An action query run through Recordset.Open leaves the recordset closed, so there is nothing
    ''' to close afterwards.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim RS As New ADODB.Recordset
        RS.Open("DELETE FROM UCTO_VYKAZ_Rozvaha WHERE ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        RS = Nothing
    End Sub
    ''' <summary>
    ''' Every close passes through here, whether it comes from the buttons or from the window's
    ''' close box.
    ''' </summary>
    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Is = Windows.Forms.DialogResult.OK
                ' Generation runs before the header is saved, so a failed generation leaves the
                ' stored header unchanged.
                If Me.ValidateForm Then
                    Call Ulozit()
                Else
                    ' Resetting DialogResult and setting Cancel keeps the dialog open, so the user
                    ' can change the period and press OK again.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Case Else
                ' Every non-OK close of a dialog opened in add-new mode deletes the row it was
                ' given.
                If Me.AddNewMode Then Call DeleteOnCancelNew()
        End Select
    End Sub
    ''' <summary>
    ''' Enables only the inputs of the checked mode: CboRok for year, CboRokMesic and CboMesic for
    ''' month, and the two date pickers for a range. The cost-centre combo follows ChkStredisko.
    ''' When no option is checked, the mode inputs keep their previous state.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.OptRok.Checked Then
            Me.CboRok.Enabled = True
            Me.CboMesic.Enabled = False
            Me.CboRokMesic.Enabled = False
            Me.DT_Od.Enabled = False
            Me.DT_Do.Enabled = False
        ElseIf Me.OptMesic.Checked Then
            Me.CboRok.Enabled = False
            Me.CboMesic.Enabled = True
            Me.CboRokMesic.Enabled = True
            Me.DT_Od.Enabled = False
            Me.DT_Do.Enabled = False
        ElseIf Me.OptDatum.Checked Then
            Me.CboRok.Enabled = False
            Me.CboMesic.Enabled = False
            Me.CboRokMesic.Enabled = False
            Me.DT_Od.Enabled = True
            Me.DT_Do.Enabled = True
        End If
        If Me.ChkStredisko.Checked Then
            Me.CboStredisko.Enabled = True
        Else
            Me.CboStredisko.Enabled = False
        End If
    End Sub
    Private Sub GenerovatRok(ByVal IDVykaz As Integer, ByVal Rok As Integer, ByVal IDStredisko As Integer)
        Dim CM As New SqlClient.SqlCommand
        Try
            Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Generování výkazu", "Generování výkazu", "Probíhá generování výkazu 'Rozvaha'")
            ' sp_UCTO_Rozvaha arguments are: type (1 year, 2 month, 3 date range), statement ID,
            ' year, month, date from, date to, cost centre (-1 all). Parts not used by the mode
            ' are -1 or null.
            CM.CommandText = "EXEC sp_UCTO_Rozvaha 1," & IDVykaz & "," & Rok & ",-1,null,null,@IDStredisko"
            CM.Parameters.AddWithValue("@IDStredisko", IDStredisko)
            ' The command runs on the shared SqlClient connection of Core.NETCore.Database, not on
            ' the ADO connection the rest of the form uses.
            CM.Connection = Core.NETCore.Database.Connection
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' Rethrowing lets ValidateForm return False and keep the dialog open.
            Throw
        Finally
            ' Runs on success and failure alike, so the progress window is always hidden. Errors
            ' are reported here and then passed on to ValidateForm.
            Core.NETCore.Database.Close(CM)
            Core.NETCore.UserInterface.UI.TaskHide()
        End Try
    End Sub
    Private Sub GenerovatMesic(ByVal IDVykaz As Integer, ByVal Rok As Integer, ByVal Mesic As Integer, ByVal IDStredisko As Integer)
        Dim CM As New SqlClient.SqlCommand
        Try
            Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Generování výkazu", "Generování výkazu", "Probíhá generování výkazu 'Rozvaha'")
            CM.CommandText = "EXEC sp_UCTO_Rozvaha 2," & IDVykaz & "," & Rok & "," & Mesic & ",null,null,@IDStredisko"
            CM.Parameters.AddWithValue("@IDStredisko", IDStredisko)
            CM.Connection = Core.NETCore.Database.Connection
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Throw
        Finally
            Core.NETCore.Database.Close(CM)
            Core.NETCore.UserInterface.UI.TaskHide()
        End Try
    End Sub
    ''' <summary>
    ''' Type 3 passes -1 for year and month and sends the range as two quoted date strings.
    ''' </summary>
    Private Sub GenerovatDatum(ByVal IDVykaz As Integer, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal IDStredisko As Integer)
        Dim CM As New SqlClient.SqlCommand
        Try
            Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Generování výkazu", "Generování výkazu", "Probíhá generování výkazu 'Rozvaha'")
            ' Dates are formatted day.month.year with a fixed midnight time, so any time of day in
            ' the pickers is dropped and 5 Mar 2024 becomes '05.03.2024 00:00:00'. How SQL Server
            ' reads this text as a date depends on its date-format setting.
            CM.CommandText = "EXEC sp_UCTO_Rozvaha 3," & IDVykaz & ",-1,-1,'" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00','" & Format(DatumDo, "dd.MM.yyyy") & " 00:00:00',@IDStredisko"
            CM.Parameters.AddWithValue("@IDStredisko", IDStredisko)
            CM.Connection = Core.NETCore.Database.Connection
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Throw
        Finally
            Core.NETCore.Database.Close(CM)
            Core.NETCore.UserInterface.UI.TaskHide()
        End Try
    End Sub
    ''' <summary>
    ''' Computes one account's balance for a year from the UCTO_Denik journal and adds it as the
    ''' Castka_Minula amount of the statement row named by the account's configuration.
    ''' </summary>
    Private Sub GenerovatMinule(ByVal IDVykaz As Integer, ByVal Rok As Integer, ByVal IDStredisko As Integer, ByVal Ucet As String)
        Try
            Dim Castka_Kredit As Double
            Dim Castka_Debet As Double
            Dim GradeStr As String = ""
            Dim AccConfig As Core.NETCore.Accounting.AccountConfiguration
            ' An IDStredisko of -1 or lower leaves out the cost-centre filter, so all cost centres
            ' are summed.
            If IDStredisko > -1 Then GradeStr = " AND ID_Stredisko=" & IDStredisko & " "
            Dim RS As New ADODB.Recordset
            AccConfig = Core.NETCore.Accounting.Account.Configuration(Ucet)
            Castka_Debet = 0
            Castka_Kredit = 0
            ' The debit side sums journal lines whose UCT_MD holds Ucet at characters 9 to 14.
            ' Single quotes in Ucet are doubled so the account stays one SQL string literal.
            RS.Open("SELECT SUM(UCT_MD_Castka) as Castka FROM (SELECT * FROM UCTO_Denik WHERE SUBSTRING(UCT_MD,9,6)='" & Replace(Ucet, "'", "''") & "' AND Year(Datum)='" & Rok & "' " & GradeStr & ") DTBL ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                Castka_Debet = Core.NETCore.Database.cSysnum(RS.Fields("Castka").Value & "")
            End If
            RS.Close()
            ' The credit side uses UCT_DL and UCT_DL_Castka with the same filters.
            RS.Open("SELECT SUM(UCT_DL_Castka) as Castka FROM (SELECT * FROM UCTO_Denik WHERE SUBSTRING(UCT_DL,9,6)='" & Replace(Ucet, "'", "''") & "' AND Year(Datum)='" & Rok & "'  " & GradeStr & ") DTBL ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                Castka_Kredit = Core.NETCore.Database.cSysnum(RS.Fields("Castka").Value & "")
            End If
            RS.Close()
            ' Only asset-type accounts are written, and the balance is debit minus credit, so
            ' debits of 1500 and credits of 400 give 1100. Other account types produce no item.
            If AccConfig.Typ = Core.NETCore.Accounting.TypUctu.Aktva Then
                ' With Minule set to True, Zapsat adds to Castka_Minula in both branches, so the
                ' correction flag does not change where the amount goes.
                If Not AccConfig.JeOpravkovy Then
                    Call Zapsat(IDVykaz, AccConfig.IDRadek_Rozvaha, (Castka_Debet - Castka_Kredit), False, True)
                Else
                    Call Zapsat(IDVykaz, AccConfig.IDRadek_Rozvaha, (Castka_Debet - Castka_Kredit), True, True)
                End If
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' Adds Castka to the UCTO_VYKAZ_Rozvaha_Polozky item for one statement and row, creating the
    ''' item when it is absent. Amounts accumulate rather than replace: writing 50 to an item
    ''' holding 200 leaves 250, so writing the same row twice counts it twice.
    ''' </summary>
    Private Sub Zapsat(ByVal IDVykaz As Integer, ByVal IDRadek As Integer, ByVal Castka As Double, ByVal Korekce As Boolean, Optional ByVal Minule As Boolean = False)
        Dim RS As New ADODB.Recordset
        RS.Open("SELECT * FROM UCTO_VYKAZ_Rozvaha_Polozky WHERE  ID_Rozvaha=" & IDVykaz & " AND ID_Radek=" & IDRadek, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If RS.EOF Then
            RS.Close()
            ' When no item exists yet, the recordset is reopened on the ID that Database.NewID
            ' returns for the items table, and the statement and row keys are filled in.
            RS.Open("SELECT * FROM UCTO_VYKAZ_Rozvaha_Polozky WHERE ID=" & Core.NETCore.Database.NewID("UCTO_VYKAZ_Rozvaha_Polozky"), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            RS.Fields("ID_Radek").Value = IDRadek
            RS.Fields("ID_Rozvaha").Value = IDVykaz
            ' For a new item the amount goes to Castka_Minula when Minule is set, otherwise to
            ' Castka_Korekce when Korekce is set, and otherwise to Castka.
            If Not Minule Then
                If Not Korekce Then
                    RS.Fields("Castka").Value = Core.NETCore.Database.cSysnum(RS.Fields("Castka").Value & "") + Castka
                Else
                    RS.Fields("Castka_Korekce").Value = Core.NETCore.Database.cSysnum(RS.Fields("Castka_Korekce").Value & "") + Castka
                End If
            Else
                RS.Fields("Castka_Minula").Value = Core.NETCore.Database.cSysnum(RS.Fields("Castka_Minula").Value & "") + Castka
            End If
        Else
            ' For an existing item Korekce is not checked, and the amount goes to Castka_Minula or
            ' Castka.
            If Not Minule Then
                RS.Fields("Castka").Value = Core.NETCore.Database.cSysnum(RS.Fields("Castka").Value & "") + Castka
            Else
                RS.Fields("Castka_Minula").Value = Core.NETCore.Database.cSysnum(RS.Fields("Castka_Minula").Value & "") + Castka
            End If
        End If
        RS.Update()
        RS.Close()
        RS = Nothing
    End Sub
    ''' <summary>
    ''' Fills total rows. Each UCTO_SBL_Rozvaha template row with JeSoucet above zero has its
    ''' Vypocet_Alg formula turned into one SQL expression over the amounts already stored for the
    ''' statement. The server evaluates that expression, and Zapsat adds the result to that row's
    ''' Castka.
    ''' </summary>
    Private Sub VypocetSouctu(ByVal IDVykaz As Integer)
        Try
            Dim i As Integer
            Dim RS As New ADODB.Recordset
            ' The query has no ORDER BY, so a total that refers to another total sees only what
            ' that row holds when its turn comes.
            RS.Open("SELECT * FROM UCTO_SBL_Rozvaha ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            'Prochází účty
            While Not RS.EOF
                If Val(RS.Fields("JeSoucet").Value & "") > 0 Then
                    Dim RA As Collection = NumbersToArray(RS.Fields("Vypocet_Alg").Value & "")
                    Dim RS2 As ADODB.Recordset
                    Dim SQL As String = ""
                    For i = 1 To RA.Count 'Prochází čísla v poli a sčítá příslušné řádky
                        If (RA(i) & "") <> ";" Then
                            ' A positive number is a row ID and becomes a subquery summing that
                            ' row's Castka, where isnull counts a row with no items as 0. Every
                            ' other token, such as an operator, a parenthesis or 0, is copied into
                            ' the SQL text as it is.
                            If Val(RA(i) & "") > 0 Then
                                SQL = SQL & " (isnull((SELECT Sum(Castka) as Castka FROM UCTO_VYKAZ_Rozvaha_Polozky WHERE ID_Rozvaha= " & iID & " AND  ID_Radek=" & RA(i) & "),0)) "
                            Else
                                SQL = SQL & RA(i)
                            End If
                        End If
                    Next
                    ' Tokens '10', '+' and '11' give SELECT isnull(((sum of row 10) + (sum of row
                    ' 11)),0) as Castka, and the outer isnull turns a null result into 0.
                    SQL = "SELECT isnull((" & SQL & "),0) as Castka  "
                    RS2 = New ADODB.Recordset
                    RS2.Open(SQL, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not RS2.EOF Then
                        ' The total is added to the template row's own ID as an ordinary Castka
                        ' amount.
                        Call Zapsat(IDVykaz, RS.Fields("ID").Value, Core.NETCore.Database.cSysnum(RS2.Fields("Castka").Value & ""), False)
                    End If
                    RS2.Close()
                    RS2 = Nothing
                End If
                RS.MoveNext()
            End While
            RS.Close()
            RS = Nothing
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' Splits a formula string into tokens for VypocetSouctu. Characters in a row that match the
    ''' digit cases join into one number token, so '305' stays '305'. A character matched by the +,
    ''' -, parenthesis or a, b, s cases first closes any pending number and then becomes its own
    ''' token.
    ''' </summary>
    Private Function NumbersToArray(ByVal str As String) As Collection
        Dim RC As New Collection
        Dim Ucet As String = ""
        Dim i As Integer
        Dim j As String
        For i = 1 To str.Length
            j = Mid$(str, i, 1)
            Select Case j
                Case 0
                    Ucet = Ucet & 0
                Case 1
                    Ucet = Ucet & 1
                Case 2
                    Ucet = Ucet & 2
                Case 3
                    Ucet = Ucet & 3
                Case 4
                    Ucet = Ucet & 4
                Case 5
                    Ucet = Ucet & 5
                Case 6
                    Ucet = Ucet & 6
                Case 7
                    Ucet = Ucet & 7
                Case 8
                    Ucet = Ucet & 8
                Case 9
                    Ucet = Ucet & 9
                Case "+"
                    If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
                    RC.Add("+")
                Case "-"
                    If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
                    RC.Add("-")
                Case "("
                    If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
                    RC.Add("(")
                Case ")"
                    If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
                    RC.Add(")")
                Case LCase("a")
                    If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
                    RC.Add("a")
                Case LCase("b")
                    If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
                    RC.Add("b")
                Case LCase("s")
                    If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
                    RC.Add("s")
            End Select
        Next
        ' A number at the end of the string has no following character to close it, so it is added
        ' after the loop.
        If Len(Ucet) > 0 Then RC.Add(Ucet) : Ucet = ""
        Return RC
    End Function
    ''' <summary>
    ''' The mode options and the cost-centre check box only refresh which inputs are enabled.
    ''' </summary>
    Private Sub OptRok_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptRok.CheckedChanged
        Call SetTlacitka()
    End Sub
    Private Sub OptMesic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMesic.CheckedChanged
        Call SetTlacitka()
    End Sub
    Private Sub OptDatum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDatum.CheckedChanged
        Call SetTlacitka()
    End Sub
    ''' <summary>
    ''' This handler is wired to ChkStredisko, so ticking that box enables the cost-centre combo.
    ''' </summary>
    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkStredisko.CheckedChanged
        Call SetTlacitka()
    End Sub
End Class
