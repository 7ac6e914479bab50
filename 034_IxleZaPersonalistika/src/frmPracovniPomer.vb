' Shows and edits one employment relationship of one employee in a dialog, reading the row from
' PERSONALISTIKA_PracovniPomer into the form and writing it back on OK. The constructor stores the
' relationship and employee IDs and calls Nacist, which fills the code-list combos, radio buttons,
' check boxes and the employee's bank accounts from that row. While the form is open, selection
' handlers link function to pay class and pay class to base salary, and check-box and radio
' handlers enable or disable the dependent inputs. Closing with OK runs Validace and, if it
' passes, Ulozit. Ulozit updates the row and then sets this relationship as the employee's active
' one, unless termination is ticked.
Imports Infragistics.Win
Imports Core
Imports Core.CoreOld
Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.Setting.UI
Imports Core.Setting.Enums

Public Class frmPracovniPomer
    'deklarace globalnich promennych

    Dim iIDPomer As Integer = -1        'Hodnota Nedefinovano
    ''' <summary>
    ''' ID of the employee who owns the relationship; it scopes the bank account query, the caption
    ''' and the UZIVATELE updates in Ulozit.
    ''' </summary>
    Dim iIDZamestnanec As Integer = -1  'Hodnota Nedefinovano

    ''' <summary>
    ''' When True, closing without OK calls DeleteOnCancelNew.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False while the constructor runs Nacist, so the SelectionChanged handlers of
    ''' cboPracFce and cboPlatovaTrida do nothing during loading. Without it, filling
    ''' cboPlatovaTrida would overwrite the stored base salary in tZaklPlat with the amount from the
    ''' pay class code list.
    ''' </summary>
    Dim Loaded As Boolean = False
    Public Sub New(ByVal IDPomer As Integer, ByVal IDZamestnanec As Integer, ByVal AddNewMode As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'Nastavení Textů v polích měny
        lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        ' All three currency labels show the same currency abbreviation, so lblMena1 is copied
        ' rather than read again.
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text

        'Save nacteny vstup
        Me.iIDPomer = IDPomer
        Me.iIDZamestnanec = IDZamestnanec
        ' The caption description shows the employee's user name, with "" passed as the last
        ' argument.
        Me.IxlezaCaptionForm1.Description = Core.NETCore.Users.User.JmenoUzivatele(IDZamestnanec, "")
        Me.AddNewMode = AddNewMode
        ' Nacist must run before Loaded is set, so that loading the values does not fire the
        ' automatic pay class and salary filling.
        Nacist()
        Loaded = True
    End Sub

    ''' <summary>
    ''' Reads the single row whose ID equals iIDPomer and pushes each column into its control. If no
    ''' row matches, no control is changed and the form keeps its designer values. Numeric columns
    ''' go through Val(x &amp; ""), so a DBNull becomes 0 and picks the first case of each branch.
    ''' </summary>
    Private Sub Nacist()
        'nacteni  pracovniho pomeru pro upravu

        Dim CMD As New SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader = Nothing

        ' Uses the shared application connection; it is not opened here.
        CMD.Connection = Core.NETCore.Database.Connection

        Try
            CMD.CommandText = "SELECT * FROM PERSONALISTIKA_PracovniPomer WHERE (ID = " & Me.iIDPomer & ")  "

            DR = CMD.ExecuteReader

            If DR.Read Then
                ' Each FillList call loads one code-list kind into a combo and preselects the ID
                ' stored in the row, with " " passed as the blank entry text and no sorting.
                Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Druh_Pracovniho_Pomeru, Me.cboPracPomer, 1, CInt(Val(DR("Forma") & "")), True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                ' Druh chooses the radio button: 0 for indefinite term, 1 for fixed term, 2 for
                ' another contract. Checking a radio raises its CheckedChanged handler, which runs
                ' SetTlacitka and enables the matching inputs. Any other value leaves all three
                ' radios as they were.
                If Val(DR("Druh") & "") = 0 Then ' {0 = na dobu neurčitou}
                    Me.rbPPDN.Checked = True
                ElseIf Val(DR("Druh") & "") = 1 Then   '{1 = na dobu určitou   }
                    Me.rbPPDU.Checked = True
                ElseIf Val(DR("Druh") & "") = 2 Then   '{2 = Jiný smluvní vztah }
                    Me.rbJSV.Checked = True
                End If

                Me.cboPracVznik.Value = Trim(DR("Vznik") & "")

                Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Druh_Odmeny_Funkce, Me.cboPracFce, 1, CInt(Val(DR("Funkce") & "")), True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                ' cSysnum converts the stored text to the system number format before it is placed
                ' in the numeric editors.
                Me.tZkDoba.Value = cSysnum(DR("ZkusebniDoba") & "")
                Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Jednotky_Casu_Ukoly, Me.cboZkDobaDate, 1, CInt(Val(DR("ZkusebniDobaMJ") & "")), True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Me.tZaklPlat.Value = cSysnum(DR("ZakladniPlat") & "")
                Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Platova_Trida, Me.cboPlatovaTrida, 1, CInt(Val(DR("PlatovaTrida") & "")), True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Me.tHodMzda.Value = cSysnum(DR("HodinovaMzda") & "")
                Me.tDPU.Value = cSysnum(DR("DelkaUvazku") & "")
                Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Jednotky_Casu_Ukoly, Me.cboPracDelka, 1, CInt(Val(DR("DelkaUvazkuMJ") & "")), True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Me.cboPPDo.Value = DR("DobaDo")
                Me.tPracNapln.Text = DR("Napln") & ""
                If Val(DR("SlevaDane") & "") = 1 Then
                    Me.chckSlevaDane.Checked = True
                Else
                    Me.chckSlevaDane.Checked = False
                End If
                If Val(DR("Stravenky_Narok") & "") = 1 Then
                    Me.ChkStravenky.Checked = True
                Else
                    Me.ChkStravenky.Checked = False
                End If

                ' Checking either payment option raises its CheckedChanged handler, which enables
                ' CboUcet only for payment to an account.
                If Val(DR("MZDA_naUcet") & "") = 1 Then
                    Me.OptVyplataNaUcet.Checked = True
                Else
                    Me.OptVyplataHotove.Checked = True
                End If
                Me.nm_Odmena_Pevna.Value = cSysnum(DR("Odmena_Pevna") & "")

                ' The employee's accounts must be in CboUcet before its text is set from
                ' MZDA_Ucet.
                DoplnUcty()
                Me.CboUcet.Text = Trim(DR("MZDA_Ucet") & "")

                ' For the work status list the blank entry text is "Aktivní" rather than " ".
                Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Druh_Pracovniho_Stavu, Me.CboPracovniStav, 1, CInt(Val(DR("ID_PracovniStav") & "")), True, "Aktivní", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                If Val(DR("RozvazaniAno") & "") = 1 Then
                    Me.chckRozvazani.Checked = True
                Else
                    Me.chckRozvazani.Checked = False
                End If
                Me.cboRozvazaniZadostDen.Value = DR("RozvazaniZadost")
                Me.cboRozvazaniDen.Value = DR("RozvazaniDen")
                Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Rozvazaci_Duvody, Me.cboRozvazaniDuvod, 1, CInt(Val(DR("RozvazaniDuvod") & "")), True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                ' Salary groups come from a separate loader, which preselects ID_MzdovaSkupina and
                ' gets -1 as its third argument.
                Call Core.NETCore.Salaries.UI.FillListOfSallaryGroups(Me.cboMzdovaSkupina, CInt(Val(DR("ID_MzdovaSkupina") & "")), -1)

            End If

            ' The reader is closed here on success, and the Finally block also passes it to
            ' Database.Close together with the command, whether or not an error occurred.
            DR.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            Call Core.NETCore.Database.Close(DR, CMD)

        End Try

    End Sub

    ''' <summary>
    ''' Funkce pro overeni validity pracovniho pomeru pred ulozenim
    ''' </summary>
    Public Function Validace(Optional ByVal EchoOn As Boolean = True) As Boolean
        'kontroly vstupnich udaju

        If Me.cboPracPomer.SelectedIndex < 0 Then
            ' Checks run in a fixed order and stop at the first failure. With EchoOn False the
            ' message is suppressed, but the offending control still gets focus and False is
            ' returned.
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Nebyl vyplněn druh pracovního poměru. ", MsgBoxStyle.Information, "Pracovní poměr", "")
            Me.cboPracPomer.Select()
            Return False
        End If


        If Not IsDate(Me.cboPracVznik.Value) Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Vznik pracovního poměru musí být formátu datum. ", MsgBoxStyle.Information, "Pracovní poměr", "")
            Me.cboPracVznik.Select()
            Return False
        End If

        ' For the pay class, only index 0 counts as not filled in, so the first list entry cannot
        ' be saved as a pay class.
        If cboPlatovaTrida.SelectedIndex = 0 Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Nebyla vyplněna platová třída. ", MsgBoxStyle.Information, "Pracovní poměr", "")
            Me.cboPlatovaTrida.Select()
            Return False
        End If

        ' Base salary is required: an empty text is rejected first, and then any text that
        ' IsNumeric does not accept.
        If Me.tZaklPlat.Text.Trim = "" Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Základní plat musí být formátu kladné číslo. ", MsgBoxStyle.Information, "Pracovní poměr", "")
            Me.tZaklPlat.Select()
            Return False
        End If
        If Not IsNumeric(Me.tZaklPlat.Text.Trim) Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Základní plat musí být formátu kladné číslo. ", MsgBoxStyle.Information, "Pracovní poměr", "")
            Me.tZaklPlat.Select()
            Return False
        End If

        ' Hourly wage is optional: it is tested only when not empty.
        If Not Me.tHodMzda.Text.Trim = "" Then
            If Not IsNumeric(Me.tHodMzda.Text.Trim) Then
                If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Hodinová mzda musí být formátu kladné číslo. ", MsgBoxStyle.Information, "Pracovní poměr", "")
                Me.tHodMzda.Select()
                Return False
            End If
        End If

        ' Length of the work contract is required and must be numeric, like the base salary.
        If Me.tDPU.Text.Trim = "" Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Délka pracovního úvazku být formátu kladné číslo. ", MsgBoxStyle.Information, "Pracovní poměr", "")
            Me.tDPU.Select()
            Return False
        End If
        If Not IsNumeric(Me.tDPU.Text.Trim) Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Délka pracovního úvazku musí být formátu kladné číslo. ", MsgBoxStyle.Information, "Pracovní poměr", "")
            Me.tDPU.Select()
            Return False
        End If


        ' Trial period is optional and is tested only when filled in.
        If Not Me.tZkDoba.Text.Trim = "" Then
            If Not IsNumeric(Me.tZkDoba.Text.Trim) Then
                If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Zkušební doba musí být formátu kladné číslo. ", MsgBoxStyle.Information, "Pracovní poměr", "")
                Me.tZkDoba.Select()
                Return False
            End If
        End If
        ' Only a fixed-term relationship requires the end date in cboPPDo. The other contract type
        ' can also save an end date in Ulozit, but it is not checked here.
        If Me.rbPPDU.Checked Then
            If Not IsDate(Me.cboPPDo.Value) Then
                If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("Byl vybrán pracovní poměr na dobu určitou a nebylo zadáno datum do. ", MsgBoxStyle.Information, "Pracovní poměr", "")
                Me.cboPPDo.Select()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Ulozeni pracovniho pomeru do DB
    ''' </summary>

    Private Sub Ulozit()
        ' Saves the form in up to three batches on the same command: update the row, deactivate
        ' all of the employee's relationships, then either store termination data or mark this row
        ' as the active one. The order matters, because the deactivation would otherwise undo the
        ' activation of this row. Errors go to ErrorHandler.HandleErr and are not rethrown, so
        ' FormClosing goes on closing the form.
        Dim CMD As New SqlClient.SqlCommand
        ' Forma is the local code of the selected radio (0, 1 or 2) and is written to the Druh
        ' column, which Nacist reads back into the radios. The Forma column itself gets the value
        ' of cboPracPomer. If no radio is checked, the local keeps its default 0.
        Dim Forma As Integer

        CMD.Connection = Core.NETCore.Database.Connection

        Try

            '0 = na dobu neurčitou 
            '1 = na dobu určitou   
            '2 = Jiný smluvní vztah
            If rbPPDN.Checked Then  '0 = na dobu neurčitou 
                Forma = 0
            ElseIf rbPPDU.Checked Then  '1 = na dobu určitou   
                Forma = 1
            ElseIf rbJSV.Checked Then   '2 = Jiný smluvní vztah
                Forma = 2
            End If

            ' Each code-list column takes the DataValue of its combo's SelectedItem. Vznik_Value
            ' is the date formatted as "yyddMM" and turned into a number by Val, so its six digits
            ' read two-digit year, day, month, and a leading zero of the year is dropped. The end
            ' date is written only for the fixed-term and other contract types; otherwise Nothing
            ' is passed to cSQLDat. Koeficient_Odmen and Koeficient_Osobni are always saved as 0,
            ' and MimoRozpocet as 1.
            CMD.CommandText = "UPDATE PERSONALISTIKA_PracovniPomer SET " &
                              "ID_Zamestnanec=" & Me.iIDZamestnanec & ", " &
                              "Forma=" & cboPracPomer.SelectedItem.DataValue & ", " &
                              "Vznik=" & cSQLDat(Me.cboPracVznik.Value) & ", " &
                              "Vznik_Value=" & Val(Format(Me.cboPracVznik.Value, "yyddMM")) & ", " &
                              "Funkce=" & cboPracFce.SelectedItem.DataValue & ", " &
                              "ZkusebniDoba=" & cSQLnum(Me.tZkDoba.Value) & ", " &
                              "ZkusebniDobaMJ=" & cboZkDobaDate.SelectedItem.DataValue & ", " &
                              "ZakladniPlat=" & cSQLnum(Me.tZaklPlat.Value) & ", " &
                              "PlatovaTrida=" & cboPlatovaTrida.SelectedItem.DataValue & ", " &
                              "HodinovaMzda=" & cSQLnum(Me.tHodMzda.Value) & ", " &
                              "DelkaUvazku=" & cSQLnum(Me.tDPU.Value) & ", " &
                              "DelkaUvazkuMJ=" & cboPracDelka.SelectedItem.DataValue & ", " &
                              "DobaDo=" & cSQLDat(IIf(Me.rbPPDU.Checked Or Me.rbJSV.Checked, Me.cboPPDo.Value, Nothing)) & ", " &
                              "Napln=@Napln, " &
                              "SlevaDane=" & IIf(Me.chckSlevaDane.Checked, 1, 0) & ", " &
                              "MZDA_naUcet=" & IIf(Me.OptVyplataNaUcet.Checked, 1, 0) & ", " &
                              "MZDA_Ucet=@MZDA_Ucet, " &
                              "Stravenky_Narok=" & IIf(Me.ChkStravenky.Checked, 1, 0) & ", " &
                              "RozvazaniAno=" & IIf(Me.chckRozvazani.Checked, 1, 0) & ", " &
                              "RozvazaniZadost=" & cSQLDat(Me.cboRozvazaniZadostDen.Value) & ", " &
                              "RozvazaniDen=" & cSQLDat(Me.cboRozvazaniDen.Value) & ", " &
                              "Koeficient_Odmen=" & cSQLnum(0) & ", " &
                              "Odmena_Pevna=" & cSQLnum(cSysnum(Me.nm_Odmena_Pevna.Text)) & ", " &
                              "Koeficient_Osobni=" & cSQLnum(0) & ", " &
                              "Druh=" & Forma & ", " &
                              "MimoRozpocet=" & 1 & ", " &
                              "ID_PracovniStav=" & CboPracovniStav.SelectedItem.DataValue & ", " &
                              "ID_MzdovaSkupina=" & cboMzdovaSkupina.SelectedItem.DataValue & " " &
                              "WHERE" & vbTab & vbTab & vbTab & "ID=" & Me.iIDPomer
            ' The free-text job description and the account text are sent as parameters, cut to
            ' 600 and 80 characters.
            CMD.Parameters.AddWithValue("@Napln", Strings.Left(Me.tPracNapln.Text, 600))
            CMD.Parameters.AddWithValue("@MZDA_Ucet", Strings.Left(Me.CboUcet.Text, 80))

            CMD.ExecuteNonQuery()

            'DEAKTIVACE VSECH STAREHO PRACOVNIHO POMERU
            CMD.CommandText = "UPDATE PERSONALISTIKA_PracovniPomer SET Aktivni=0 WHERE ID_Zamestnanec=" & Me.iIDZamestnanec & " "
            ' The three statements run as one batch, separated by spaces. Every relationship of
            ' the employee is marked inactive, and the user's link to an active relationship is
            ' cleared to -1 and 0.
            CMD.CommandText &= "UPDATE UZIVATELE SET PracovniPomer_ID=-1 WHERE ID=" & Me.iIDZamestnanec & " "
            CMD.CommandText &= "UPDATE UZIVATELE SET PracovniPomer_Aktivni=0 WHERE ID=" & Me.iIDZamestnanec & " "
            CMD.ExecuteNonQuery()
            'NASTAVENI AKTIVNIHO POMERU

            If chckRozvazani.Checked Then
                ' For a terminated relationship the termination day is written again together with
                ' its "yyddMM" number and the reason. The row is not reactivated, so the employee
                ' is left with no active relationship.
                CMD.CommandText = "UPDATE PERSONALISTIKA_PracovniPomer SET RozvazaniDen=" & cSQLDat(Me.cboRozvazaniDen.Value) & ", " &
                                "RozvazaniDen_Value=" & Val(Format(Me.cboRozvazaniDen.Value, "yyddMM")) & ", " &
                                "RozvazaniDuvod=" & cboRozvazaniDuvod.SelectedItem.DataValue & " WHERE ID=" & Me.iIDPomer
                CMD.ExecuteNonQuery()
            End If

            If Not chckRozvazani.Checked Then
                ' For a relationship that is not terminated, the row is made active and
                ' undeletable, and the user record is pointed at it. Because this runs after the
                ' deactivation batch, only this row remains active.
                CMD.CommandText = "UPDATE PERSONALISTIKA_PracovniPomer SET undeletable=1, Aktivni=1 WHERE ID=" & Me.iIDPomer & " "   'Máme aktivni Pracovni pomer
                CMD.CommandText &= "UPDATE UZIVATELE SET PracovniPomer_ID=" & Me.iIDPomer & " WHERE ID=" & Me.iIDZamestnanec & " "
                CMD.CommandText &= "UPDATE UZIVATELE SET PracovniPomer_Aktivni=1 WHERE ID=" & Me.iIDZamestnanec & " "
                CMD.ExecuteNonQuery()
            End If


        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            Call Core.NETCore.Database.Close(CMD)
        End Try

    End Sub


    ''' <summary>
    ''' Funkce pro zakazani vsech UI prvku
    ''' </summary>
    Public Sub DisableAll()
        ' Goes over the form's direct child controls with late binding and disables those whose
        ' Tag is "auto" or "admin". Controls nested inside containers are not visited.
        Dim ctrl As Object
        For Each ctrl In Me.Controls
            If ctrl.tag = "auto" Or ctrl.tag = "admin" Then
                ctrl.enabled = False
            End If
        Next
        ctrl = Nothing
    End Sub

    ''' <summary>
    ''' Funkce pro zakazani vsech UI prvku mimo admin prvky
    ''' </summary>
    Public Sub DisableNotAdmin()
        ' Same walk as DisableAll, but only Tag "auto" is disabled, so "admin" controls stay
        ' usable.
        Dim ctrl As Object
        For Each ctrl In Me.Controls
            If ctrl.tag = "auto" Then
                ctrl.enabled = False
            End If
        Next
        ctrl = Nothing
    End Sub


    ''' <summary>
    ''' Doplnění funkcí
    ''' </summary>
    ''' <remarks>Tabulka funkcí</remarks>
    Private Sub NacistFunkce(ByVal SelectID As Integer)
        ' Loads every organisational function with its department name, ordered by ID_Level, and
        ' replaces the items of cboPracFce with them.
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet

        Dim dr As DataRowCollection
        Dim i As Integer

        da = New SqlClient.SqlDataAdapter("SELECT " &
                "dbo.ORGANIZACNISTRUKTURA_Funkce.ID, " &
                "dbo.ORGANIZACNISTRUKTURA_Funkce.Nazev AS nf, " &
                "dbo.ORGANIZACNISTRUKTURA_Oddeleni.Nazev AS no " &
                       "FROM dbo.ORGANIZACNISTRUKTURA_Funkce " &
                        "LEFT OUTER JOIN dbo.ORGANIZACNISTRUKTURA_Oddeleni ON " &
                        "dbo.ORGANIZACNISTRUKTURA_Funkce.ID_Oddeleni = dbo.ORGANIZACNISTRUKTURA_Oddeleni.ID " &
                        "ORDER BY dbo.ORGANIZACNISTRUKTURA_Funkce.ID_Level", Database.Connection)

        'Naplneni dataset
        ds = New DataSet
        da.Fill(ds)
        Database.Close(da)

        'promenne pro navaznost na menu
        dr = ds.Tables(0).Rows

        Me.cboPracFce.Items.Clear()

        'doplneni cbo

        For i = 0 To dr.Count - 1
            ' Display text is "function (department)". The left join keeps functions without a
            ' department, and their brackets stay empty.
            Me.cboPracFce.Items.Add(dr(i).Item("ID"), dr(i).Item("nf") & " (" & dr(i).Item("no") & ")")
        Next i

        If Me.cboPracFce.Items.Count > 0 Then

            ' A SelectID of -1 or less selects the first item. An ID not found in the list leaves
            ' the combo without a selection, because its items were cleared above.
            If SelectID > -1 Then
                For i = 0 To Me.cboPracFce.Items.Count - 1
                    If Me.cboPracFce.Items(i).DataValue = SelectID Then
                        Me.cboPracFce.SelectedIndex = i
                        Exit For
                    End If
                Next
            Else
                Me.cboPracFce.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the code-list editor for the relationship type, positioned on the current value. When
    ''' the editor returns an ID other than -1, the combo is refilled so that new entries appear and
    ''' the returned ID is selected.
    ''' </summary>
    Private Sub btnCisPP_Click(sender As Object, e As EventArgs) Handles btnCisPP.Click
        Dim tList As structure_CntrResponse

        tList = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselnik_Druh.Druh_Pracovniho_Pomeru, CInt(Me.cboPracPomer.SelectedItem.DataValue), Nothing, "")

        If tList.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Druh_Pracovniho_Pomeru, Me.cboPracPomer, 1, tList.cn_ID, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If

    End Sub

    Private Sub btnCisFce_Click(sender As Object, e As EventArgs) Handles btnCisFce.Click
        Dim tList As structure_CntrResponse

        ' Same edit-and-refill pattern for the function code list.
        tList = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselnik_Druh.Druh_Odmeny_Funkce, CInt(Me.cboPracFce.SelectedItem.DataValue), Nothing, "")

        If tList.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Druh_Odmeny_Funkce, Me.cboPracFce, 1, tList.cn_ID, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If
    End Sub


    Private Sub btnCisZDDoba_Click(sender As Object, e As EventArgs) Handles btnCisZDDoba.Click
        Dim tList As structure_CntrResponse

        ' Trial period units and contract length units share the Jednotky_Casu_Ukoly code list,
        ' but each button refills only its own combo.
        tList = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselnik_Druh.Jednotky_Casu_Ukoly, CInt(Me.cboZkDobaDate.SelectedItem.DataValue), Nothing, "")

        If tList.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Jednotky_Casu_Ukoly, Me.cboZkDobaDate, 1, tList.cn_ID, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

        End If
    End Sub

    Private Sub btnCisDUDoba_Click(sender As Object, e As EventArgs) Handles btnCisDUDoba.Click
        Dim tList As structure_CntrResponse

        tList = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselnik_Druh.Jednotky_Casu_Ukoly, CInt(Me.cboPracDelka.SelectedItem.DataValue), Nothing, "")

        If tList.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Jednotky_Casu_Ukoly, Me.cboPracDelka, 1, tList.cn_ID, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

        End If
    End Sub

    Private Sub btnCisPlatTrida_Click(sender As Object, e As EventArgs) Handles btnCisPlatTrida.Click
        Dim tList As structure_CntrResponse

        ' Same edit-and-refill pattern for the pay class list. The refill can change the selection
        ' and so fire cboPlatovaTrida_SelectionChanged.
        tList = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselnik_Druh.Platova_Trida, CInt(Me.cboPlatovaTrida.SelectedItem.DataValue), Nothing, "")

        If tList.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Platova_Trida, Me.cboPlatovaTrida, 1, tList.cn_ID, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

        End If
    End Sub

    ''' <summary>
    ''' Picks the pay class that belongs to the chosen function. Column 2 of the function's
    ''' code-list item is compared with the DisplayText of each pay class item, and the first match
    ''' is selected. That selection fires cboPlatovaTrida_SelectionChanged, so choosing a function
    ''' can also change the base salary.
    ''' </summary>
    Private Sub cboPracFce_SelectionChanged(sender As Object, e As System.EventArgs) Handles cboPracFce.SelectionChanged
        If Loaded Then
            If Not Me.cboPracFce.SelectedItem Is Nothing Then
                'Platova trida je trochu problematická, protože jeden řádek v druhém ciselníku obsahuje dohromady Číslo trídy i součinitele odmen
                'tak je musíme vstáhnout zvlást a pak tuse pokusíme sesoulad
                Dim odkaz = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Me.cboPracFce.SelectedItem.DataValue), 2)
                If IsNumeric(odkaz) Then
                    'Nejprve vybereme díle správnou trídu
                    For IItems As Integer = 0 To Me.cboPlatovaTrida.Items.Count - 1
                        If Me.cboPlatovaTrida.Items(IItems).DisplayText = odkaz Then
                            Me.cboPlatovaTrida.SelectedItem = Me.cboPlatovaTrida.Items(IItems)
                            Exit For
                        End If
                    Next
                Else
                    ' A non-numeric reference, or no selected function, sets the pay class value
                    ' to -1 instead of looking one up.
                    Me.cboPlatovaTrida.Value = -1
                End If
            Else
                Me.cboPlatovaTrida.Value = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the amount from column 2 of the selected pay class item into the base salary,
    ''' formatted "##0.00". For example, 1234.5 becomes 1234.50, with the current culture's decimal
    ''' separator. A non-numeric value or no selection empties the salary, which Validace then
    ''' rejects.
    ''' </summary>
    Private Sub cboPlatovaTrida_SelectionChanged(sender As Object, e As System.EventArgs) Handles cboPlatovaTrida.SelectionChanged
        If Loaded Then
            If Not Me.cboPlatovaTrida.SelectedItem Is Nothing Then
                'Platova trida je trochu problematická, protože jeden řádek v druhém ciselníku obsahuje dohromady Číslo trídy i součinitele odmen
                'tak je musíme vstáhnout zvlást a pak tuse pokusíme sesoulad
                Dim odkaz = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Me.cboPlatovaTrida.SelectedItem.DataValue), 2)
                If IsNumeric(odkaz) Then
                    'Nastavení kódu odměny
                    Me.tZaklPlat.Text = Format(CDbl(odkaz), "##0.00")
                Else
                    Me.tZaklPlat.Text = ""
                End If
            Else
                Me.tZaklPlat.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both payment radios raise CheckedChanged when either one changes, and both handlers read
    ''' only OptVyplataNaUcet, so they always agree on whether CboUcet is enabled.
    ''' </summary>
    Private Sub OptVyplataHotove_CheckedChanged(sender As Object, e As EventArgs) Handles OptVyplataHotove.CheckedChanged
        If Me.OptVyplataNaUcet.Checked Then
            Me.CboUcet.Enabled = True
        Else
            Me.CboUcet.Enabled = False
        End If
    End Sub

    Private Sub OptVyplataNaUcet_CheckedChanged(sender As Object, e As EventArgs) Handles OptVyplataNaUcet.CheckedChanged
        If Me.OptVyplataNaUcet.Checked Then
            Me.CboUcet.Enabled = True
        Else
            Me.CboUcet.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills CboUcet with the employee's bank accounts. Each item's value is the account ID and its
    ''' text is "prefix-number/bank code", or "number/bank code" when the prefix is empty. Ulozit
    ''' saves that text, not the ID, into MZDA_Ucet, and Nacist restores it by setting CboUcet.Text.
    ''' </summary>
    Private Sub DoplnUcty()
        Dim CMD As SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader

        Try
            Me.CboUcet.Items.Clear()

            CMD = New SqlClient.SqlCommand("SELECT " &
                   "     dbo.UZIVATELE_BankovniUcty.ID as UcetID , " &
                   "    dbo.UZIVATELE_BankovniUcty.ID_Mena, " &
                   "    dbo.UZIVATELE_BankovniUcty.TypUctu AS ID_TypUctu, " &
                   "    dbo.UZIVATELE_BankovniUcty.Je_Hlavni, " &
                   "    dbo.UZIVATELE_BankovniUcty.Je_Overeny, " &
                   "    dbo.UZIVATELE_BankovniUcty.CisloUctu_Predcisli, " &
                   "   dbo.UZIVATELE_BankovniUcty.CisloUctu_Text, " &
                   "    dbo.UZIVATELE_BankovniUcty.IBAN, " &
                   "    a_Ciselnik_1.Val_2 AS Mena, " &
                   "    LTRIM(ISNULL(dbo.a_Ciselnik.Val_1, '') + ' ' + ISNULL(dbo.UZIVATELE_BankovniUcty.Banka_Text , '')) AS Banka, " &
                   "    a_Ciselnik.Val_2 AS KodBanky " &
                   "FROM " &
                   "    dbo.a_Ciselnik a_Ciselnik_2 RIGHT OUTER JOIN " &
                   "    dbo.UZIVATELE_BankovniUcty ON a_Ciselnik_2.ID = dbo.UZIVATELE_BankovniUcty.TypUctu LEFT OUTER JOIN " &
                   "    dbo.a_Ciselnik a_Ciselnik_1 ON dbo.UZIVATELE_BankovniUcty.ID_Mena = a_Ciselnik_1.ID LEFT OUTER JOIN " &
                   "    dbo.a_Ciselnik ON dbo.UZIVATELE_BankovniUcty.ID_Banka = dbo.a_Ciselnik.ID " &
                   "Where      ID_Uzivatel = " & Me.iIDZamestnanec, Database.Connection)

            DR = CMD.ExecuteReader

            While DR.Read
                If Trim(DR("CisloUctu_Predcisli") & "") = "" Then
                    Me.CboUcet.Items.Add(DR("UcetID"), Trim(DR("CisloUctu_Text") & "") & "/" & Trim(DR("KodBanky") & ""))
                Else
                    Me.CboUcet.Items.Add(DR("UcetID"), Trim(DR("CisloUctu_Predcisli") & "") & "-" & Trim(DR("CisloUctu_Text") & "") & "/" & Trim(DR("KodBanky") & ""))
                End If
            End While

            ' The reader and command are released only on success; after an exception, the handler
            ' runs without this call.
            Database.Close(DR, CMD)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try

    End Sub

    ''' <summary>
    ''' Same edit-and-refill pattern for the work status list, again with "Aktivní" as the blank
    ''' entry text.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tList As structure_CntrResponse

        tList = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselnik_Druh.Druh_Pracovniho_Stavu, CInt(Me.CboPracovniStav.SelectedItem.DataValue), Nothing, "")

        If tList.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Druh_Pracovniho_Stavu, Me.CboPracovniStav, 1, tList.cn_ID, True, "Aktivní", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub rbJSV_CheckedChanged(sender As Object, e As EventArgs) Handles rbJSV.CheckedChanged
        Call SetTlacitka()
    End Sub

    Private Sub rbPPDN_CheckedChanged(sender As Object, e As EventArgs) Handles rbPPDN.CheckedChanged
        Call SetTlacitka()
    End Sub

    Private Sub rbPPDU_CheckedChanged(sender As Object, e As EventArgs) Handles rbPPDU.CheckedChanged
        Call SetTlacitka()
    End Sub

    ''' <summary>
    ''' Indefinite term disables both the relationship type and the end date. Fixed term enables
    ''' only the end date. Another contract enables only the relationship type. When no radio is
    ''' checked, nothing changes.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.rbPPDN.Checked Then
            Me.cboPracPomer.Enabled = False
            Me.cboPPDo.Enabled = False
        ElseIf Me.rbPPDU.Checked Then
            Me.cboPracPomer.Enabled = False
            Me.cboPPDo.Enabled = True
        ElseIf Me.rbJSV.Checked Then
            Me.cboPracPomer.Enabled = True
            Me.cboPPDo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same edit-and-refill pattern for the termination reason list.
    ''' </summary>
    Private Sub btnCisNaZaklade_Click(sender As Object, e As EventArgs)
        Dim tList As structure_CntrResponse

        tList = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselnik_Druh.Rozvazaci_Duvody, CInt(Me.cboRozvazaniDuvod.SelectedItem.DataValue), Nothing, "")

        If tList.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselnik_Druh.Rozvazaci_Duvody, Me.cboRozvazaniDuvod, 1, tList.cn_ID, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

        End If
    End Sub



    ''' <summary>
    ''' Termination day and reason are usable only while termination is ticked. The request date
    ''' cboRozvazaniZadostDen is not affected.
    ''' </summary>
    Private Sub chckRozvazani_CheckedChanged(sender As Object, e As EventArgs) Handles chckRozvazani.CheckedChanged
        If chckRozvazani.Checked Then
            Me.cboRozvazaniDen.Enabled = True
            Me.cboRozvazaniDuvod.Enabled = True
        Else
            Me.cboRozvazaniDen.Enabled = False
            Me.cboRozvazaniDuvod.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Saving is not done here. Closing with DialogResult OK lets FormClosing validate and save.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A close with OK validates and saves, and cancels the close when validation fails, so the
    ''' user stays on the focused invalid control. Any other close skips saving and, for a newly
    ''' added relationship, calls DeleteOnCancelNew.
    ''' </summary>
    Private Sub frmPracovniPomer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            If Validace(True) Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub DeleteOnCancelNew()


    End Sub


    ''' <summary>
    ''' The current salary group ID is kept before the salary group settings open, so that the list
    ''' can be refilled afterwards with that group still selected.
    ''' </summary>
    Private Sub btnMzdovaSkupina_Click(sender As Object, e As EventArgs) Handles btnMzdovaSkupina.Click
        Dim ActiveValue As Integer
        ActiveValue = CInt(cboMzdovaSkupina.SelectedItem.DataValue)

        ShowSetting(SectionList.SallaryGroups, True)
        Core.NETCore.Salaries.UI.FillListOfSallaryGroups(Me.cboMzdovaSkupina, ActiveValue, -1)

    End Sub

End Class
