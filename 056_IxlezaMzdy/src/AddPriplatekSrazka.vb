''' <summary>
''' Dialog that edits one row of MZDY_PriplatkySrazky, a pay surcharge or deduction for one person,
''' chosen by the ID passed to the constructor. The constructor reads the row through Nacist and, in
''' add mode, presets the first and last payout periods from the given month and year. Setting
''' Loaded last lets SetTlacitka reload the kind list from then on. Closing with OK runs
''' ValidateForm and then Ulozit, and a failed check or save keeps the form open. Any other close in
''' add mode deletes the row, so a new record must already exist in the table before the dialog
''' opens.
''' </summary>
Public Class AddPriplatekSrazka

    ''' <summary>
    ''' Values are written to and compared with the ID_Typ column, and they pick the code list for
    ''' the kind combo: 11102 for Priplatek, 11103 for Srazka.
    ''' </summary>
    Public Enum TypyZaznamu
        _NA = -1
        Srazka = 1
        Priplatek = 2
    End Enum


    ''' <summary>
    ''' In add mode, defaults replace the stored values, Ulozit also writes Datum, ID_Zavedl and
    ''' ID_Mena, and any non-OK close deletes the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False while the constructor runs, so radio button changes made by Nacist cannot refill
    ''' the kind list and drop the stored ID_Druh selection.
    ''' </summary>
    Private Loaded As Boolean = False

    Private iID As Integer = -1
    ''' <summary>
    ''' Read only in add mode, where it becomes the selected person; otherwise the person comes from
    ''' the row's ID_Osoba.
    ''' </summary>
    Private iIDOsoba As Integer = -1

    ''' <summary>
    ''' Mesic and Rok are used only in add mode. They are applied after Nacist because that method
    ''' sets the period combos only for an existing record.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDOsoba As Integer, ByVal Mesic As Integer, ByVal Rok As Integer, ByVal AddNewMode As Boolean)

        'Initializes the form components and layout
        InitializeComponent()

        'Store passed properties
        iID = ID
        ' iID is used by the SELECT, the UPDATE and the DELETE.
        iIDOsoba = IDOsoba
        Me.AddNewMode = AddNewMode

        'Read record
        Nacist()

        'Set periods if we add new record
        If Me.AddNewMode Then
            'first month
            Core.Periody.UI.SeznamMesicu(cboMesicPrvni, Mesic, False, True)
            Core.Periody.UI.SeznamRoku(cboRokPrvni, Rok, False)
            'last month
            Core.Periody.UI.SeznamMesicu(cboMesicPosledni, Mesic, False, True)
            Core.Periody.UI.SeznamRoku(cboRokPosledni, Rok, False)
        End If

        Loaded = True

    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        'Continue button - save and exit
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        'Cancel button
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Nacist()
        'Reads data
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM MZDY_PriplatkySrazky WHERE ID=" & iID
            dr = cmd.ExecuteReader
            If dr.Read = True Then

                'Read values
                If AddNewMode = True Then
                    CtlUzivatel1.IDOsoba = iIDOsoba
                    ' Date comes from the server, and Ulozit stores the server's GetDate() as
                    ' well, so the shown and saved dates come from the same clock.
                    lblDatumZavedeni.Text = Core.DateTime.ServerDateTime.ServerDate
                    lblZavedl.Text = Core.CurrentConnection.mdCurrent.User.UserName
                    txtPopis.Text = ""
                    ' No type is chosen yet, so the kind list gets no preselection (-1); choosing
                    ' a type later refills it through SetTlacitka.
                    Core.NETCore.Ciselniky.Ciselnik.FillList(0, cboDruhOdmeny, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    nmCastka.Text = 0
                    lblMena.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 2)
                Else
                    ' Each column is concatenated with an empty string before Val, so a NULL
                    ' column reads as 0 or as empty text.
                    CtlUzivatel1.IDOsoba = Val(dr("ID_Osoba") & "")
                    lblDatumZavedeni.Text = dr("Datum") & ""
                    lblZavedl.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(dr("ID_Zavedl") & ""), "")
                    txtPopis.Text = Trim(dr("Popis") & "")
                    Core.Periody.UI.SeznamMesicu(cboMesicPrvni, Val(dr("Prvni_Vyplata_Mesic") & ""), False, True)
                    Core.Periody.UI.SeznamRoku(cboRokPrvni, Val(dr("Prvni_Vyplata_Rok") & ""), False)
                    Core.Periody.UI.SeznamMesicu(cboMesicPosledni, Val(dr("Posledni_Vyplata_Mesic") & ""), False, True)
                    Core.Periody.UI.SeznamRoku(cboRokPosledni, Val(dr("Posledni_Vyplata_Rok") & ""), False)
                    nmCastka.Text = Format(Core.NETCore.Database.cSysnum(dr("Castka") & ""), "# ### ##0.00")
                    lblMena.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(dr("ID_Mena") & ""), 2)
                    ' Checking the radio button raises CheckedChanged, but Loaded is still False,
                    ' so SetTlacitka leaves this list and its preselected ID_Druh in place.
                    If Val(dr("ID_Typ") & "") = TypyZaznamu.Priplatek Then optPriplatek.Checked = True : Core.NETCore.Ciselniky.Ciselnik.FillList(11102, cboDruhOdmeny, 1, Val(dr("ID_Druh") & ""), True, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    If Val(dr("ID_Typ") & "") = TypyZaznamu.Srazka Then optSrazka.Checked = True : Core.NETCore.Ciselniky.Ciselnik.FillList(11103, cboDruhOdmeny, 1, Val(dr("ID_Druh") & ""), True, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    ' Only a stored 1 counts as checked; 0, NULL or any other value leaves the box
                    ' clear.
                    chkBezKonce.Checked = IIf(Val(dr("DobaNeurcita") & "") = 1, True, False)
                    chkPomerovat.Checked = IIf(Val(dr("PomerovatDny") & "") = 1, True, False)
                End If

            End If

            dr.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' SetTlacitka runs here while Loaded is False, so it only sets the period combo states
            ' and the label.
            Core.NETCore.Database.Close(dr, cmd)
            SetTlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' Only the description goes in as a parameter; the other values are concatenated into the
    ''' UPDATE text.
    ''' </summary>
    Private Sub Ulozit()
        'Saves data
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try

            'Write values
            cmd.CommandText = "UPDATE" & vbTab & vbTab & _
                                  "MZDY_PriplatkySrazky SET" & vbTab & vbTab & _
                                  "ID_Osoba=" & CtlUzivatel1.IDOsoba & ", "
            ' Creation data and currency are written only for a new record, so editing keeps who
            ' entered it and when.
            If AddNewMode Then
                cmd.CommandText &= vbTab & "Datum=GetDate(), " & vbTab & _
                                        "ID_Zavedl=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & vbTab & _
                                        "ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & ", "
            End If
            ' Each period is saved three ways: month, year, and a combined number made of the year
            ' followed by the month padded to two digits, so month 7 becomes 07 after the
            ' four-digit year.
            cmd.CommandText &= vbTab & "Popis=@Popis, " & vbTab & _
                                  "ID_Druh=" & cboDruhOdmeny.SelectedItem.DataValue & ", " & vbTab & _
                                  "Prvni_Vyplata_Mesic=" & cboMesicPrvni.SelectedItem.DataValue & ", " & vbTab & _
                                  "Prvni_Vyplata_Rok=" & cboRokPrvni.SelectedItem.DataValue & ", " & vbTab & _
                                  "Prvni_Vyplata='" & Val(cboRokPrvni.SelectedItem.DataValue & Format(cboMesicPrvni.SelectedItem.DataValue, "#00")) & "', " & vbTab & _
                                  "Posledni_Vyplata_Mesic=" & cboMesicPosledni.SelectedItem.DataValue & ", " & vbTab & _
                                  "Posledni_Vyplata_Rok=" & cboRokPosledni.SelectedItem.DataValue & ", " & vbTab & _
                                  "Posledni_Vyplata='" & Val(cboRokPosledni.SelectedItem.DataValue & Format(cboMesicPosledni.SelectedItem.DataValue, "#00")) & "', " & vbTab & _
                                  "Castka=" & Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(nmCastka.Text)) & ", " & vbTab & _
                                  "DobaNeurcita=" & IIf(chkBezKonce.Checked, 1, 0) & ", " & vbTab & _
                                  "PomerovatDny=" & IIf(chkPomerovat.Checked, 1, 0) & ", " & vbTab & _
                                  "ID_Typ=" & IIf(optPriplatek.Checked, TypyZaznamu.Priplatek, TypyZaznamu.Srazka) & " "
            ' iID alone selects the row, and the UPDATE writes every editable column each time.
            cmd.CommandText &= vbTab & vbTab & "WHERE" & vbTab & "ID=" & iID
            cmd.Parameters.AddWithValue("@Popis", txtPopis.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' FormClosing checks for None after Ulozit and cancels the close, so the user can
            ' correct the data or cancel.
            Me.DialogResult = Windows.Forms.DialogResult.None
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    ''' <summary>
    ''' DialogResult tells how the form is closing: OK comes from BtnOK, and every other value is
    ''' treated as a cancel.
    ''' </summary>
    Private Sub AddOdmenaPokuta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'The form is closing
        Select Case Me.DialogResult

            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    'form is valid - save
                    Ulozit()
                    'save failed - stay open so the user can retry or cancel
                    If Me.DialogResult = Windows.Forms.DialogResult.None Then e.Cancel = True
                Else
                    'form is not valid - stop closing
                    e.Cancel = True
                    Me.DialogResult = Windows.Forms.DialogResult.None
                End If

            ' Covers Cancel and any other non-OK result. In add mode it removes the row, because a
            ' new record exists in the table from the moment the dialog opens.
            Case Else
                'Cancelled
                If AddNewMode Then
                    'Delete the record
                    DeleteOnCancelNew()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first one that fails shows a message and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        'Validates the form

        'Check person
        If CtlUzivatel1.IDOsoba < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadána osoba.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        'Check type of record
        If Not optSrazka.Checked And Not optPriplatek.Checked Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastaven typ záznamu (příplatek/srážka).", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        'Check value
        If nmCastka.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadána částka.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Errors are handled by HandleErr and not raised again, so the form still closes even if the
    ''' delete fails.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        'When cancelling data entry, delete created record
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "DELETE MZDY_PriplatkySrazky WHERE ID=" & iID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub optOdmena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPriplatek.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Switching type unchecks one button and checks the other, so SetTlacitka runs twice; the run
    ''' for the newly checked button refills the list.
    ''' </summary>
    Private Sub optPokuta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSrazka.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Open-ended records (chkBezKonce) disable the last-period combos. The label follows the
    ''' chosen type.
    ''' </summary>
    Private Sub SetTlacitka()
        'Sets buttons enable/disable
        If chkBezKonce.Checked Then cboRokPosledni.Enabled = False : cboMesicPosledni.Enabled = False Else cboRokPosledni.Enabled = True : cboMesicPosledni.Enabled = True
        If optPriplatek.Checked Then
            lblDruh.Text = "Druh příplatku :"
        ElseIf optSrazka.Checked Then
            lblDruh.Text = "Důvod srážky :"
        Else
            lblDruh.Text = ""
        End If

        ' Everything below refills or enables the kind list and runs only after the constructor
        ' has finished.
        If Not Loaded Then Exit Sub
        ' The refill passes -1, so changing the type clears any kind chosen earlier.
        If optPriplatek.Checked Then Core.NETCore.Ciselniky.Ciselnik.FillList(11102, cboDruhOdmeny, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
        If optSrazka.Checked Then Core.NETCore.Ciselniky.Ciselnik.FillList(11103, cboDruhOdmeny, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)

        ' The kind combo stays disabled until a type is chosen.
        If Not optPriplatek.Checked And Not optSrazka.Checked Then cboDruhOdmeny.Enabled = False Else cboDruhOdmeny.Enabled = True
    End Sub

    Private Sub chkBezKonce_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBezKonce.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Opens the code list for the current type with the current kind selected. A returned cn_ID
    ''' other than -1 refills the combo and selects that item.
    ''' </summary>
    Private Sub btnCisDruh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruh.Click
        Dim Response As Core.CoreOld.structure_CntrResponse
        ' The Else branch also runs when neither type is checked, so the surcharge list 11102 is
        ' the default.
        If optSrazka.Checked Then
            'Důvod srážky
            Response = Core.Ciselniky.Ciselnik.GetCiselnik(11103, CInt(cboDruhOdmeny.SelectedItem.DataValue), Me, "")
            If Not Response.cn_ID = -1 Then Core.NETCore.Ciselniky.Ciselnik.FillList(11103, cboDruhOdmeny, 1, Response.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
        Else
            'Důvod příplatku
            Response = Core.Ciselniky.Ciselnik.GetCiselnik(11102, CInt(cboDruhOdmeny.SelectedItem.DataValue), Me, "")
            If Not Response.cn_ID = -1 Then Core.NETCore.Ciselniky.Ciselnik.FillList(11102, cboDruhOdmeny, 1, Response.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub
End Class
