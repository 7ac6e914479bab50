' Edits one row of MZDY_OdmenyPokuty, a reward or a penalty for a person, in a modal dialog. The
' constructor loads the row by ID through Nacist, fills the month and year pickers in add mode,
' and only then sets Loaded, so the radio-button handlers change nothing but the label during
' loading. Add mode also works on a row that already exists: the row is read, then UPDATEd on OK
' with the creation date, the author and the main currency, and DELETEd if the dialog closes any
' other way. An OK close runs ValidateForm and then Ulozit from FormClosing, and any failure keeps
' the dialog open.
Imports System.Data.SqlClient
Imports System.Reflection

Public Class AddOdmenaPokuta
    ''' <summary>
    ''' Chooses default-filling over loading in Nacist, the extra columns written by Ulozit, and
    ''' deletion of the row on a non-OK close.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor ends, so that SetTlacitka does not refill or enable the
    ''' type list while Nacist is setting controls.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Primary key of the row being edited or added. Every SELECT, UPDATE and DELETE filters on it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Person preset in add mode. In edit mode the person comes from the row instead.
    ''' </summary>
    Private iIDOsoba As Integer = -1

    ''' <summary>
    ''' Values are stored in ID_Typ. Ulozit writes 1 or 2 only, never _NA.
    ''' </summary>
    Public Enum TypyZaznamu
        _NA = -1
        Odmena = 1
        Pokuta = 2
    End Enum

    ''' <summary>
    ''' Mesic and Rok are used only in add mode. In edit mode the period comes from the stored row.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDOsoba As Integer, ByVal Mesic As Integer, ByVal Rok As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        iIDOsoba = IDOsoba
        Me.AddNewMode = AddNewMode

        ' Must run before the period lists are filled and before Loaded is set. In edit mode,
        ' Nacist itself selects the stored month and year.
        Call Nacist()
        If Me.AddNewMode Then
            Call Core.Periody.UI.SeznamMesicu(cboMesic, Mesic, False, True)
            Call Core.Periody.UI.SeznamRoku(cboRok, Rok, False)
        End If

        Loaded = True
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim sdr As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            cmd.CommandText = "SELECT * FROM MZDY_OdmenyPokuty WHERE ID=" & CStr(iID)
            sdr = cmd.ExecuteReader

            ' If no row matches iID, no control is filled in either mode.
            If sdr.Read Then
                ' New record: the person, server date, current user, zero amount and main currency
                ' are taken from the session, and none of the row's columns are used.
                If AddNewMode Then
                    ctlUzivatel1.IDOsoba = iIDOsoba

                    lblDatumZavedeni.Text = Core.DateTime.ServerDateTime.ServerDate
                    lblZavedl.Text = Core.CurrentConnection.mdCurrent.User.UserName

                    txtPopis.Text = ""

                    Core.NETCore.Ciselniky.Ciselnik.FillList(0, cboDruhOdmeny, 1, -1, True)

                    nmCastka.Text = 0
                    lblMena.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 2)
                Else
                    ctlUzivatel1.IDOsoba = Val(sdr("ID_Osoba") & "")

                    lblDatumZavedeni.Text = sdr("Datum") & ""
                    lblZavedl.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(sdr("ID_Zavedl") & ""))

                    txtPopis.Text = Trim(sdr("Popis") & "")


                    Core.Periody.UI.SeznamMesicu(cboMesic, Val(sdr("Vyplata_Mesic") & ""))
                    Core.Periody.UI.SeznamRoku(cboRok, Val(sdr("Vyplata_Rok") & ""), False)

                    ' Castka is converted by cSysnum and shown with two decimals and digit
                    ' grouping.
                    nmCastka.Text = Format(Core.NETCore.Database.cSysnum(sdr("Castka") & ""), "# ### ##0.00")
                    lblMena.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(sdr("ID_Mena") & ""), 2)


                    ' The stored type checks the matching radio button and fills the list from
                    ' codebook 11100 or 11101, preselecting the stored ID_Druh. Any other ID_Typ
                    ' leaves both radio buttons unchecked.
                    If Val(sdr("ID_Typ") & "") = TypyZaznamu.Odmena Then
                        optOdmena.Checked = True

                        Call Core.NETCore.Ciselniky.Ciselnik.FillList(11100, cboDruhOdmeny, 1, Val(sdr("ID_Druh") & ""), True)
                    End If

                    If Val(sdr("ID_Typ") & "") = TypyZaznamu.Pokuta Then
                        optPokuta.Checked = True

                        Call Core.NETCore.Ciselniky.Ciselnik.FillList(11101, cboDruhOdmeny, 1, Val(sdr("ID_Druh") & ""), True)
                    End If
                End If
            End If

            sdr.Close()
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

            Exit Sub
        Finally
            ' Runs even after the Exit Sub in Catch, so the reader is closed and the label is
            ' updated whether or not loading failed.
            Call Core.NETCore.Database.Close(sdr, cmd)
            Call SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the form back with a single UPDATE on iID. Popis is passed as a parameter and the
    ''' other values are concatenated into the SQL text.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "MZDY_OdmenyPokuty SET" & vbTab & vbTab & "ID_Osoba=" & CStr(ctlUzivatel1.IDOsoba) & ", "
            ' Only a new record gets its creation date, author and currency. An existing record
            ' keeps the ones already stored.
            If AddNewMode Then cmd.CommandText &= vbTab & "Datum=GetDate(), " & vbTab & "ID_Zavedl=" & CStr(Core.CurrentConnection.mdCurrent.User.ID) & ", " & vbTab & "ID_Mena=" & CStr(Core.Setting.SettingForMenaKurz.HlavniObchodniMena) & ", "
            cmd.CommandText = cmd.CommandText _
            & vbTab & "Popis=@Popis, " _
            & vbTab & "ID_Druh=" & cboDruhOdmeny.SelectedItem.DataValue & ", " _
            & vbTab & "Vyplata_Mesic=" & cboMesic.SelectedItem.DataValue & ", " _
            & vbTab & "Vyplata_Rok=" & cboRok.SelectedItem.DataValue & ", " _
            & vbTab & "Castka=" & Core.NETCore.Database.cSQLnum(Core.NETCore.Database.cSysnum(nmCastka.Text)) & ", " _
            & vbTab & "ID_Typ=" & IIf(optOdmena.Checked, TypyZaznamu.Odmena, TypyZaznamu.Pokuta) & " "
            cmd.CommandText = cmd.CommandText & "WHERE" & vbTab & vbTab & "ID=" & CStr(iID)
            cmd.Parameters.AddWithValue("@Popis", txtPopis.Text)

            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            ' Setting None makes FormClosing cancel the close, so a failed save leaves the user's
            ' input in place.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        Finally
            Call Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' OK comes only from BtnOK. Storno, the window close box and any other close take the Case
    ''' Else path.
    ''' </summary>
    Private Sub AddOdmenaPokuta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                ' A failed check or save cancels the close and resets DialogResult to None, so the
                ' dialog stays open and the next close is judged again.
                If ValidateForm() Then Call Ulozit() Else Me.DialogResult = Windows.Forms.DialogResult.None
                If Me.DialogResult = Windows.Forms.DialogResult.None Then e.Cancel = True
            Case Else
                ' Removes the row that already existed for a new record, so an abandoned addition
                ' leaves nothing behind.
                If AddNewMode Then Call DeleteOnCancelNew()
        End Select
    End Sub

    ''' <summary>
    ''' Shows one message at a time and stops at the first failing check: person, then type, then
    ''' amount.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If ctlUzivatel1.IDOsoba < 1 Then Ixleza.Controls.UI.MsgboxTranslated("Není nastavena osoba.", MsgBoxStyle.Information, Nothing, "") : Return False

        If Not optPokuta.Checked And Not optOdmena.Checked Then Ixleza.Controls.UI.MsgboxTranslated("Není zvolen typ záznamu (odměna/pokuta).", MsgBoxStyle.Information, Nothing, "") : Return False
        ' Only zero is rejected, so negative amounts pass. The check reads Value, while Ulozit
        ' reads Text.
        If nmCastka.Value = 0 Then Ixleza.Controls.UI.MsgboxTranslated("Není zadána částka.", MsgBoxStyle.Information, Nothing, "") : Return False

        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            ' Deletes by iID alone. It is called only in add mode.
            cmd.CommandText = "DELETE MZDY_OdmenyPokuty WHERE ID=" & CStr(iID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Exit Sub
        Finally
            Call Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the codebook for the chosen type, 11101 for a penalty and 11100 otherwise, with the
    ''' current item preselected. The list is refilled and set to the returned item only when cn_ID
    ''' is not -1.
    ''' </summary>
    Private Sub btnCisDruhOdmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruhOdmeny.Click
        Dim Nahled As Core.CoreOld.structure_CntrResponse

        If optPokuta.Checked Then
            Nahled = Core.Ciselniky.Ciselnik.GetCiselnik(11101, cboDruhOdmeny.SelectedItem.DataValue, Me, "")
            If Nahled.cn_ID <> -1 Then Call Core.NETCore.Ciselniky.Ciselnik.FillList(11101, cboDruhOdmeny, 1, Nahled.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
        Else
            Nahled = Core.Ciselniky.Ciselnik.GetCiselnik(11100, cboDruhOdmeny.SelectedItem.DataValue, Me, "")
            If Nahled.cn_ID <> -1 Then Call Core.NETCore.Ciselniky.Ciselnik.FillList(11100, cboDruhOdmeny, 1, Nahled.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub optOdmena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOdmena.CheckedChanged
        Call SetTlacitka()
    End Sub

    Private Sub optPokuta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPokuta.CheckedChanged
        Call SetTlacitka()
    End Sub

    ''' <summary>
    ''' Keeps the label, the type list and its enabled state in step with the radio buttons.
    ''' </summary>
    Private Sub SetTlacitka()
        If optOdmena.Checked Then
            lblDruh.Text = "Druh odměny :"
        ElseIf optPokuta.Checked Then
            lblDruh.Text = "Důvod pokuty :"
        Else
            lblDruh.Text = ""
        End If

        ' During construction only the label is updated. This keeps the ID_Druh selection that
        ' Nacist made.
        If Not Loaded Then Exit Sub

        ' Refills the list with no item preselected (-1), so switching the type drops the earlier
        ' choice.
        If optOdmena.Checked Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(11100, cboDruhOdmeny, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
        If optPokuta.Checked Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(11101, cboDruhOdmeny, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType._NA, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If


        ' The type list can be used only once a type is chosen.
        If Not optOdmena.Checked And Not optPokuta.Checked Then
            cboDruhOdmeny.Enabled = False
        Else
            cboDruhOdmeny.Enabled = True
        End If
    End Sub
End Class
