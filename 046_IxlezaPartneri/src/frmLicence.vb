''' <summary>
''' Edits one licence, stored as a row of GLOBAL_Tasks, for the partner passed to the constructor.
''' The constructor stores the record ID, partner ID and open mode, then loads the row into the
''' controls. That load fills the currency, report and period lists and passes the ID and chosen
''' currency to the time editor and the items control. Loaded stays False during the load, so change
''' events raised while controls are filled neither reload items nor recompute the total. Saving
''' writes the time editor first and then every field with one UPDATE, while SetButtonLayout keeps
''' the print, email and period controls enabled only when their check boxes are ticked.
''' </summary>
Public Class frmLicence
    Inherits Ixleza.Controls.NForm
    ''' <summary>
    ''' Set once by the constructor, then written to LIC_IDPartner on save and passed to the items
    ''' control on every reload.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' False until the constructor has finished loading; CtlLicenceItems1_OnChange and
    ''' cboMena_ValueChanged check it so the events fired by the initial fill do no extra work.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal Mode As Ixleza.Controls.Enums.OpenModeList)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        iIDPartner = IDPartner
        Me.OpenMode = Mode

        ' Loading is skipped when DesignMode reports a designer host, because it reads from the
        ' database.
        If Not Me.DesignMode Then
            Nacist()
        End If

        ' Set only after Nacist, so every control change made during loading passed through the
        ' handlers with Loaded still False.
        Loaded = True
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM GLOBAL_Tasks WHERE ID=" & Me.ID
            reader = cmd.ExecuteReader
            If reader.Read Then
                txtLicenceName.Text = Trim(reader("Popis") & "")

                ' A NULL or non-positive currency ID preselects the main trading currency from
                ' settings; for example, NULL becomes "" and Val gives 0, so the default is used.
                If Val(reader("LIC_IDMena") & "") < 1 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.enums_CiselnikType.Mena, cboMena, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", Core.CoreOld.enums_CntrSortType.NoSort, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Else
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.enums_CiselnikType.Mena, cboMena, 2, Val(reader("LIC_IDMena") & ""), False, " ", Core.CoreOld.enums_CntrSortType.NoSort, Core.CoreOld.enums_CntrSortOrder.Ascending)
                End If

                ' Val turns NULL into 0, so only a stored 1 ticks the box and any other value
                ' leaves it unticked.
                chkAutoPrint.Checked = IIf(Val(reader("LIC_AutoPrint") & "") = 1, True, False)
                txtVPStanice.Text = Trim(reader("LIC_AutoPrintStation") & "")
                Core.Printing.UI.GetList_AvailableDocs(Core.Printing.Enums.PrintDocTypes.SimpleList, cboPrintReport1, Val(reader("LIC_AutoPrintIDReport1") & ""), True, False)
                ' The up-down needs a positive count, so a stored 0, a negative or a NULL shows 1,
                ' while a stored 3 shows 3.
                nmKopie1.Value = IIf(Val(reader("LIC_AutoPrintCopies1") & "") > 0, Val(reader("LIC_AutoPrintCopies1") & ""), 1)

                Core.Printing.UI.GetList_AvailableDocs(Core.Printing.Enums.PrintDocTypes.SimpleList, cboPrintReport2, Val(reader("LIC_AutoPrintIDReport2") & ""), True, False)
                nmKopie2.Value = IIf(Val(reader("LIC_AutoPrintCopies2") & "") > 0, Val(reader("LIC_AutoPrintCopies2") & ""), 1)

                chkSendEmail.Checked = IIf(Val(reader("LIC_AutoSendEmail") & "") = 1, True, False)

                Core.Printing.UI.GetList_AvailableDocs(Core.Printing.Enums.PrintDocTypes.SimpleList, cboEmailReport, Val(reader("LIC_AutoSendEmailIDReport") & ""), True, False)

                txtEmailAddress.Text = Trim(reader("LIC_AutoSendEmailAddr") & "")
                txtEmailSubject.Text = Trim(reader("LIC_AutoSendEmailSubject") & "")
                txtEmailBody.Text = Trim(reader("LIC_AutoSendEmailBody") & "")
                chkPeriodInfo.Checked = IIf(Val(reader("LIC_AddPeriodInfo") & "") = 1, True, False)
                Core.Periody.UI.FillListOfPeriodTypes(cboObdobi, Val(reader("LIC_AddPeriodInfoType") & ""), True)


            End If
            ' The reader is closed before the editors and LoadTotalInfo run commands, because an
            ' open data reader blocks other commands on the same connection unless multiple active
            ' result sets are enabled.
            reader.Close()


            ' Nacteni polozek
            CtlTaskTimeEditor1.InitEditor(Me.ID)

            ' Uses the currency just selected in cboMena, so it must follow the currency fill
            ' above.
            CtlLicenceItems1.Nacist(iIDPartner, Me.ID, Core.NETCore.WorldRegions.Currency.Currency.ID, cboMena.SelectedItem.DataValue)
            LoadTotalInfo()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether loading succeeded or not, so the enabled state of the dependent
            ' controls always matches the check boxes.
            Core.NETCore.Database.Close(reader, cmd)
            SetButtonLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Naplni info popis celkovy soucet polozek
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadTotalInfo()
        Dim command As New SqlClient.SqlCommand
        command.Connection = Core.NETCore.Database.Connection

        Try
            ' Totals the discounted foreign-currency prices of all items linked to this licence
            ' through ID_Licence.
            command.CommandText = "SELECT Sum(Cena_Celkem_PoSleve_Cizi) as Cena FROM  " & _
                                    "GLOBAL_Tasks_Licences with (nolock) " & _
                                    " WHERE ID_Licence=" & ID

            ' The pattern groups thousands with literal spaces, so a total of 1234567.5 shows as 1
            ' 234 567.50, with the decimal separator following the current culture.
            lblTotal.Text = Format(Core.NETCore.Database.cSysnum(command.ExecuteScalar & ""), "# ### ##0.00")
            lblMena.Text = cboMena.SelectedItem.DisplayText
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(command)
        End Try
    End Sub

    ''' <summary>
    ''' Ulozi obsah formulare
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmLicence_OnSaveForm() Handles Me.OnSaveForm
        Dim command As New SqlClient.SqlCommand
        command.Connection = Core.NETCore.Database.Connection

        Try
            ' Runs inside the same Try as the UPDATE, so an exception from the editor's save skips
            ' writing the licence row.
            CtlTaskTimeEditor1.SaveEditor()

            ' Besides the edited fields, every save also sets ID_Ukol and IDTaskType to the fixed
            ' unclassified and licence values. The email texts go through CorrectSQLString with
            ' the lengths 250, 80 and 250.
            command.CommandText = "UPDATE" & _
                                  "		GLOBAL_Tasks SET" & _
                                  "				Popis=@Popis, " & _
                                  "					ID_Ukol=" & Core.enums_TypyUkol.tUkol_Nezarazen & ", " & _
                                  "					IDTaskType=" & Core.enums_TypyUkolu.tt_Licence & ", " & _
                                  "					LIC_IDPartner=" & iIDPartner & ", " & _
                                  "					LIC_IDMena=" & cboMena.SelectedItem.DataValue & ", " & _
                                  "					LIC_AutoPrint=" & IIf(chkAutoPrint.Checked, 1, 0) & ", " & _
                                  "					LIC_AutoPrintStation=@AutoPrintStation, " & _
                                  "					LIC_AutoPrintIDReport1=" & cboPrintReport1.SelectedItem.DataValue & ", " & _
                                  "					LIC_AutoPrintCopies1=" & nmKopie1.Value & ", " & _
                                  "					LIC_AutoPrintIDReport2=" & cboPrintReport2.SelectedItem.DataValue & ", " & _
                                  "					LIC_AutoPrintCopies2=" & nmKopie2.Value & ", " & _
                                  "					LIC_AutoSendEmail=" & IIf(chkSendEmail.Checked, 1, 0) & ", " & _
                                  "					LIC_AutoSendEmailIDReport=" & cboEmailReport.SelectedItem.DataValue & ", " & _
                                  "					LIC_AutoSendEmailAddr='" & Core.NETCore.Database.CorrectSQLString(txtEmailAddress.Text, 250) & "', " & _
                                  "					LIC_AutoSendEmailSubject='" & Core.NETCore.Database.CorrectSQLString(txtEmailSubject.Text, 80) & "', " & _
                                  "					LIC_AutoSendEmailBody='" & Core.NETCore.Database.CorrectSQLString(txtEmailBody.Text, 250) & "', " & _
                                  "					LIC_AddPeriodInfo=" & IIf(chkPeriodInfo.Checked, 1, 0) & ", " & _
                                  "					LIC_AddPeriodInfoType=" & cboObdobi.SelectedItem.DataValue & " " & _
                                  "WHERE" & _
                                  "		ID=" & ID
            ' The name and the station text are sent as parameters, while the other values are
            ' built into the command text.
            command.Parameters.AddWithValue("@Popis", txtLicenceName.Text)
            command.Parameters.AddWithValue("@AutoPrintStation", txtVPStanice.Text)

            command.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(command)
        End Try
    End Sub

    Private Sub CtlLicenceItems1_OnChange(ByVal Items As Integer) Handles CtlLicenceItems1.OnChange
        ' While the items control reports at least one item, the currency cannot be changed; it
        ' becomes editable again when the count drops to zero.
        If Items > 0 Then
            cboMena.Enabled = False
        Else
            cboMena.Enabled = True
        End If
        ' Recomputes the total only after construction; during loading Nacist calls LoadTotalInfo
        ' itself.
        If Loaded = True Then LoadTotalInfo()
    End Sub

    Private Sub txtLicenceName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLicenceName.ValueChanged
        ' Keeps the caption description in step with the licence name as it is typed.
        ICaptionEditForm1.Description = txtLicenceName.Text
    End Sub

    Private Sub cboMena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMena.ValueChanged
        ' Reloads the items for the newly chosen currency, but not during the initial fill, where
        ' Nacist already loads them once.
        If Loaded = True Then CtlLicenceItems1.Nacist(iIDPartner, Me.ID, Core.NETCore.WorldRegions.Currency.Currency.ID, cboMena.SelectedItem.DataValue)
    End Sub

    Private Sub chkAutoPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoPrint.CheckedChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Called after loading and from each check box's CheckedChanged; the print and email groups
    ''' follow their own boxes, and cboObdobi follows chkPeriodInfo.
    ''' </summary>
    Private Sub SetButtonLayout()
        txtVPStanice.Enabled = chkAutoPrint.Checked
        cboPrintReport1.Enabled = chkAutoPrint.Checked
        cboPrintReport2.Enabled = chkAutoPrint.Checked
        nmKopie1.Enabled = chkAutoPrint.Checked
        nmKopie2.Enabled = chkAutoPrint.Checked
        cboEmailReport.Enabled = chkSendEmail.Checked
        txtEmailAddress.Enabled = chkSendEmail.Checked
        txtEmailBody.Enabled = chkSendEmail.Checked
        txtEmailSubject.Enabled = chkSendEmail.Checked
        cboObdobi.Enabled = chkPeriodInfo.Checked
    End Sub

    Private Sub chkSendEmail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSendEmail.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub chkPeriodInfo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPeriodInfo.CheckedChanged
        SetButtonLayout()
    End Sub
End Class
