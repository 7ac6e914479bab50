' Imports rows from a chosen data source as contact (partner) records, letting the user map each
' source column onto a contact field through combo boxes. The data source raises PopulateColumns,
' which fills every combo with the column names, and the optional fields also get a "do not
' import" entry. BtnStart calls Start, which runs StartTHR on the calling thread: it opens an
' import session, reads row by row, builds the field values and creates one partner per row. The
' Started and Stopped flags are shared by the buttons and the loop, and SetProgress's DoEvents
' lets a Stop click be handled between rows.
Imports Ixleza.Controls

Public Class Import_Kontakty

#Region "Co štrčí hlavy, naplnění Columny, nastavení"

    Private Loaded As Boolean = False
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    Public Sub New()

        ' Provede návrhářem požadované volání.
        InitializeComponent()

        ' Nothing else in this class reads Loaded.
        Loaded = True

        ' Hides the progress bar and label and, since Started is still False, leaves Start, Cancel
        ' and the mapping controls enabled.
        SetProgress()
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Rebuilds every mapping combo from the column names the data source reports. Combos for
    ''' optional fields start with a placeholder whose value is -1, so index 0 means "skip this
    ''' field". The required combos (name, street, city, postcode, ICO, DIC) have no placeholder, so
    ''' index 0 is the first source column. SelectedIndex is only assigned inside the loop, so it
    ''' stays unset when Cols is empty.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns

        cboIDPartnera.Items.Clear()
        cboNazevFirmy.Items.Clear()
        cboUlice.Items.Clear()
        cboMesto.Items.Clear()
        cboPSC.Items.Clear()
        cboStat.Items.Clear()
        cboICO.Items.Clear()

        cboDIC.Items.Clear()
        cboICDPH.Items.Clear()
        cboEmail1.Items.Clear()
        cboEmail2.Items.Clear()
        cboTelefon1.Items.Clear()
        cboTelefon2.Items.Clear()
        cboPoznamka.Items.Clear()
        cboEshopLogin.Items.Clear()
        cboEshopHeslo.Items.Clear()

        Dim ColName As String

        ' For identity and country the -1 placeholder means generate or default the value instead
        ' of leaving it empty.
        cboIDPartnera.Items.Add(-1, "<neimportovat - použít automatické přidělení identity>")
        cboStat.Items.Add(-1, "<neimportovat - použít výchozí stát systému>")
        cboICDPH.Items.Add(-1, "<neimportovat>")
        cboEmail1.Items.Add(-1, "<neimportovat>")
        cboEmail2.Items.Add(-1, "<neimportovat>")
        cboTelefon1.Items.Add(-1, "<neimportovat>")
        cboTelefon2.Items.Add(-1, "<neimportovat>")
        cboPoznamka.Items.Add(-1, "<neimportovat>")
        cboEshopLogin.Items.Add(-1, "<neimportovat>")
        cboEshopHeslo.Items.Add(-1, "<neimportovat>")

        For Each ColName In Cols

            cboIDPartnera.Items.Add(ColName, ColName)
            cboIDPartnera.SelectedIndex = 0

            cboNazevFirmy.Items.Add(ColName, ColName)
            cboNazevFirmy.SelectedIndex = 0

            cboUlice.Items.Add(ColName, ColName)
            cboUlice.SelectedIndex = 0

            cboMesto.Items.Add(ColName, ColName)
            cboMesto.SelectedIndex = 0

            cboPSC.Items.Add(ColName, ColName)
            cboPSC.SelectedIndex = 0

            cboStat.Items.Add(ColName, ColName)
            cboStat.SelectedIndex = 0

            cboICO.Items.Add(ColName, ColName)
            cboICO.SelectedIndex = 0

            cboDIC.Items.Add(ColName, ColName)
            cboDIC.SelectedIndex = 0

            cboICDPH.Items.Add(ColName, ColName)
            cboICDPH.SelectedIndex = 0

            cboEmail1.Items.Add(ColName, ColName)
            cboEmail1.SelectedIndex = 0

            cboEmail2.Items.Add(ColName, ColName)
            cboEmail2.SelectedIndex = 0

            cboTelefon1.Items.Add(ColName, ColName)
            cboTelefon1.SelectedIndex = 0

            cboTelefon2.Items.Add(ColName, ColName)
            cboTelefon2.SelectedIndex = 0

            cboPoznamka.Items.Add(ColName, ColName)
            cboPoznamka.SelectedIndex = 0

            cboEshopLogin.Items.Add(ColName, ColName)
            cboEshopLogin.SelectedIndex = 0

            cboEshopHeslo.Items.Add(ColName, ColName)
            cboEshopHeslo.SelectedIndex = 0


        Next

    End Sub

    ''' <summary>
    ''' Started must be set before SetTlacitka so the controls are locked for the whole run.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

#End Region

#Region "THR"

    ''' <summary>
    ''' Does the whole import synchronously. Any exception, including one from CreatePartner, goes
    ''' to the outer Catch after the Finally block has closed the source and ended the session.
    ''' </summary>
    Private Sub StartTHR()

        Try
            ' The session is created before any row is read, and its ID is passed to EndSession in
            ' the Finally block whether or not the loop completes.
            Dim SessionID As Integer = Core.NETCore.Import.ImportSessions.CreateSession("Import karet kontaktů", "", CtlDataSource1.File)

            Dim UserID As Integer = -1

            Dim NazevFirmy As String = ""
            Dim Ulice As String = ""
            Dim Mesto As String = ""
            Dim PSC As String = ""
            Dim CountryId As Integer = -1
            Dim ICO As String = ""
            Dim DIC As String = ""
            Dim ICDPH As String = ""
            Dim Email1 As String = ""
            Dim Email2 As String = ""
            Dim Telefon1 As String = ""
            Dim Telefon2 As String = ""
            Dim Poznamka As String = ""
            Dim EshopLogin As String = ""
            Dim EshopHeslo As String = ""
            Dim DPH As Boolean = False

            Dim ActVal As Integer = 0

            ' The source is reopened so reading starts from the first row.
            CtlDataSource1.Reopen()
            Try
                Do While CtlDataSource1.Data.Read

                    ' The Stop flag is checked only at the start of each row, so the row in
                    ' progress is always finished before the loop exits.
                    If Stopped = True Then
                        Stopped = False
                        Started = False
                        Exit Do
                    End If

                    ' Concatenating with an empty string turns the cell into a string before Trim,
                    ' so a missing value becomes an empty string.
                    NazevFirmy = Trim(CtlDataSource1.Data.Item(cboNazevFirmy.SelectedItem.DisplayText) & "")
                    Ulice = Trim(CtlDataSource1.Data.Item(cboUlice.SelectedItem.DisplayText) & "")
                    Mesto = Trim(CtlDataSource1.Data.Item(cboMesto.SelectedItem.DisplayText) & "")
                    PSC = Trim(CtlDataSource1.Data.Item(cboPSC.SelectedItem.DisplayText) & "")
                    ICO = Trim(CtlDataSource1.Data.Item(cboICO.SelectedItem.DisplayText) & "")
                    DIC = Trim(CtlDataSource1.Data.Item(cboDIC.SelectedItem.DisplayText) & "")

                    ' The -1 placeholder selects a new ID from the SYSTEM_Kontakty sequence.
                    ' Otherwise the mapped cell is parsed with Val, which reads only a leading
                    ' number. For example, "123abc" gives 123, and an empty or non-numeric cell
                    ' gives 0.
                    If cboIDPartnera.SelectedItem.DataValue = "-1" Then
                        UserID = Core.NETCore.Database.NewID("SYSTEM_Kontakty")
                    Else
                        UserID = CInt(Val(CtlDataSource1.Data.Item(cboIDPartnera.SelectedItem.DisplayText) & ""))
                    End If

                    ' The placeholder uses the system's default country. Otherwise the trimmed
                    ' cell text is passed to the country lookup to get its ID.
                    If cboStat.SelectedItem.DataValue = "-1" Then
                        CountryId = Core.NETCore.WorldRegions.Country.CountryID
                    Else
                        CountryId = _
                            Core.NETCore.WorldRegions.Country.Country( _
                                Trim(CtlDataSource1.Data.Item(cboStat.SelectedItem.DisplayText) & ""))
                    End If

                    If cboICDPH.SelectedItem.DataValue = "-1" Then
                        ICDPH = ""
                    Else
                        ICDPH = Trim(CtlDataSource1.Data.Item(cboICDPH.SelectedItem.DisplayText) & "")
                    End If

                    If cboEmail1.SelectedItem.DataValue = "-1" Then
                        Email1 = ""
                    Else
                        Email1 = Trim(CtlDataSource1.Data.Item(cboEmail1.SelectedItem.DisplayText) & "")
                    End If

                    If cboEmail2.SelectedItem.DataValue = "-1" Then
                        Email2 = ""
                    Else
                        Email2 = Trim(CtlDataSource1.Data.Item(cboEmail2.SelectedItem.DisplayText) & "")
                    End If

                    If cboTelefon1.SelectedItem.DataValue = "-1" Then
                        Telefon1 = ""
                    Else
                        Telefon1 = Trim(CtlDataSource1.Data.Item(cboTelefon1.SelectedItem.DisplayText) & "")
                    End If

                    If cboTelefon2.SelectedItem.DataValue = "-1" Then
                        Telefon2 = ""
                    Else
                        Telefon2 = Trim(CtlDataSource1.Data.Item(cboTelefon2.SelectedItem.DisplayText) & "")
                    End If

                    If cboPoznamka.SelectedItem.DataValue = "-1" Then
                        Poznamka = ""
                    Else
                        Poznamka = Trim(CtlDataSource1.Data.Item(cboPoznamka.SelectedItem.DisplayText) & "")
                    End If

                    If cboEshopLogin.SelectedItem.DataValue = "-1" Then
                        EshopLogin = ""
                    Else
                        EshopLogin = Trim(CtlDataSource1.Data.Item(cboEshopLogin.SelectedItem.DisplayText) & "")
                    End If

                    If cboEshopHeslo.SelectedItem.DataValue = "-1" Then
                        EshopHeslo = ""
                    Else
                        EshopHeslo = Trim(CtlDataSource1.Data.Item(cboEshopHeslo.SelectedItem.DisplayText) & "")
                    End If

                    ' DPH is True when the field chosen by the option (DIC or ICDPH) is non-empty
                    ' for this row. For example, with "ICDPH" chosen and the placeholder selected
                    ' for ICDPH, ICDPH is "" and DPH is False. If the option holds any other
                    ' value, DPH keeps its value from the previous row, which starts as False.
                    Select Case CType(OPTSloupecproPlatce.CheckedItem.DataValue, String)
                        Case "DIC"
                            If DIC.Length > 0 Then
                                DPH = True
                            Else
                                DPH = False
                            End If
                        Case "ICDPH"
                            If ICDPH.Length > 0 Then
                                DPH = True
                            Else
                                DPH = False
                            End If
                    End Select

                    Core.NETCore.Partneri.Import.CreatePartner(UserID, NazevFirmy, Ulice, Mesto, PSC, CountryId, ICO, DIC, _
                                        ICDPH, Email1, Email2, Telefon1, Telefon2, Poznamka, _
                                        DPH, EshopLogin, EshopHeslo)
                    ' Progress is reported before ActVal is incremented, so for 3 rows the label
                    ' reads "0 z 3", "1 z 3", "2 z 3". The bar value stays below its Maximum.
                    SetProgress(CtlDataSource1.DataRowsCount, ActVal, "Probíhá import položky " & ActVal & " z " & CtlDataSource1.DataRowsCount & "...")
                    ActVal += 1

                Loop

            Finally
                CtlDataSource1.Close()

                Core.NETCore.Import.ImportSessions.EndSession(SessionID, "")
            End Try

            ' Reached after a normal finish or a stop. It clears both flags, hides progress and
            ' unlocks the controls.
            Started = False
            Stopped = False

            SetProgress()
            Application.DoEvents()

            SetTlacitka()

        Catch ex As Exception

            ' After the error is reported, the same reset as a normal finish runs so the form can
            ' be used again.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()

        End Try

    End Sub

#End Region

#Region "Progress"

    ''' <summary>
    ''' Hides the progress bar and label between runs.
    ''' </summary>
    Private Sub SetProgress()

        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False

    End Sub

    ''' <summary>
    ''' Shows and updates the progress bar and label. DoEvents repaints them and processes pending
    ''' clicks, which is the only way a Stop click reaches the running loop.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)

        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True

        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()

    End Sub

#End Region

#Region "Tlačítka"

    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        ' Ignores a start request while an import is running.
        If Started = False Then
            Start()
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag, and the import loop stops before its next row.
        Stopped = True
    End Sub

    ''' <summary>
    ''' While an import runs, only Stop is enabled. Otherwise Start, Cancel, the data source and the
    ''' mapping panel are enabled and Stop is disabled.
    ''' </summary>
    Private Sub SetTlacitka()

        If Started = True Then

            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            Panel2.Enabled = False

            btnStop.Enabled = True

        Else

            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            Panel2.Enabled = True

            btnStop.Enabled = False

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

End Class
