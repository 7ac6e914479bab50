' Dialog that edits one existing row of DOKLADY_VAZBY_Zalohy. The row links an advance document,
' chosen in AX_Doklad1, to document iIDDoklad, and holds amounts, rate, date, currency and a note.
' The constructor stores the IDs and calls Nacist, which fills the controls from the row and then
' calls SetTlacitka to enable or lock them. Picking another document in AX_Doklad1 refills the
' amounts from that document. Saving happens only in the Closing handler: an OK close is validated
' and written back with one UPDATE, while any other close in new mode deletes the row, which the
' form never inserts itself.
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Core.NETCore.Ciselniky

Public Class AddZaloha
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Key of the row being edited; every query in this form filters on it.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDDoklad As Integer = -1
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' When True, the loaded row's advance and currency are not used, and closing without OK
    ''' deletes the row.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Set from the constructor; SetTlacitka applies it after the document-based enabling, so it
    ''' always wins.
    ''' </summary>
    Dim IsReadOnly As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer, ByVal AddNewMode As Boolean, Optional IsReadOnly As Boolean = False)
        MyBase.New()

        'Tato metoda se vyžaduje pro podporu Návrháře formulářů systému Windows
        InitializeComponent()

        Me.AddNewMode = AddNewMode

        iID = ID
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        Me.IsReadOnly = IsReadOnly
        ' The contact is handed to the picker before Nacist assigns its document.
        AX_Doklad1.IDKontakt = iIDDodavatel
        Nacist()

        If IsReadOnly Then
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
            InfoLabel1.SetInfoText(Translator.LocalizedString(1317))
        Else
            InfoLabel1.ResetInfoText()
        End If
        Loaded = True
    End Sub

    Public Sub Nacist()
        ' Reads the single row by iID on the shared connection; Database.Close in Finally releases
        ' both reader and command even after an error.
        Dim myCmd As New SqlCommand("SELECT * from DOKLADY_VAZBY_Zalohy WHERE ID=" & iID, Database.Connection)
        Dim objRead As SqlDataReader = Nothing
        Try

            objRead = myCmd.ExecuteReader

            ' If no row has ID iID, no control is filled, but SetTlacitka still runs from Finally.
            If objRead.Read Then

                If AddNewMode = True Then
                    AX_Doklad1.IDDoklad = -1
                Else
                    ' Concatenating with "" before Val turns a DBNull into 0, which SetTlacitka
                    ' and ValidateForm treat as no document selected.
                    AX_Doklad1.IDDoklad = Val(objRead("ID_Zaloha") & "")
                End If

                nmCastka.Text = Format(cSysnum(objRead("Castka") & ""), "# ### ##0.00")
                nmCastkaCizi.Text = Format(cSysnum(objRead("Castka_Cizi") & ""), "# ### ##0.00")
                ' A stored rate of 25.5 is shown with four decimals, as 25.5000 with the culture's
                ' separator.
                nmKurz.Text = Format(cSysnum(objRead("Kurz") & ""), "#0.0000")

                DT_Od.Value = objRead("Datum")

                TxtPoznamka.Text = Trim(objRead("Poznamka") & "")

                Ciselnik.FillList(19, CboMena, 2, Val(objRead("ID_Mena_Cizi") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                ' LblMena always shows the main trading currency from settings, whatever foreign
                ' currency the row holds.
                LblMena.Text = Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 2)

                ' New mode overrides what was just read: the rate resets to one and the currency
                ' list is refilled with the main trading currency selected.
                If AddNewMode = True Then
                    nmKurz.Text = "1,0000"
                    Ciselnik.FillList(19, CboMena, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                End If
            End If

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(objRead, myCmd)
            SetTlacitka()
        End Try
    End Sub


    Private Sub Ulozit()

        Try

            ' Rewrites every editable column; ID_Mena is always the main trading currency, while
            ' ID_Mena_Cizi comes from the combo's selected item.
            Dim myCmd As New SqlCommand(
            "UPDATE     DOKLADY_VAZBY_Zalohy SET        ID_Doklad=" & iIDDoklad & ", " _
                                                    & "           ID_Zaloha=" & AX_Doklad1.IDDoklad & ", " _
                                                    & "           Castka=" & cSQLnum(cSysnum(nmCastka.Text)) & ", " _
                                                    & "           Castka_Cizi=" & cSQLnum(cSysnum(nmCastkaCizi.Text)) & ", " _
                                                    & "           Kurz=" & cSQLnum(cSysnum(nmKurz.Text)) & ", " _
                                                    & "           Datum=" & cSQLDat(DT_Od.Value) & ", " _
                                                    & "           Poznamka='" & CorrectSQLString(TxtPoznamka.Text, 150) & "', " _
                                                    & "           ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & ", " _
                                                    & "           ID_Mena_Cizi=" & CboMena.SelectedItem.DataValue & " " _
                                                    & "           " _
                                                    & "WHERE ID=" & iID, Database.Connection)

            myCmd.ExecuteNonQuery()
            Database.Close(myCmd)

        Catch ex As Exception
            ' A failure is only reported; Ulozit returns nothing, so the Closing handler still
            ' lets the dialog close with OK.
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Checks stop at the first failure: a document ID of 1 or more, a nonzero local amount, then a
    ''' parseable date. Focus is called while the message arguments are built, so the control gets
    ''' focus before the box appears.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If AX_Doklad1.IDDoklad < 1 Then
            MsgboxTranslated(584, MsgBoxStyle.Exclamation, Nothing, nmCastkaCizi.Focus)
            Return False
        End If

        If cSysnum(nmCastka.Text) = 0 Then
            MsgboxTranslated(585, MsgBoxStyle.Exclamation, Nothing, nmCastkaCizi.Focus)
            Return False
        End If

        If Not Core.DateTime.mdDateTime.IsDateTime(DT_Od.Value & "") Then
            MsgboxTranslated(586, MsgBoxStyle.Exclamation, Nothing, DT_Od.Focus)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only sets the result; validation and saving happen in the Closing handler that Close raises.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case DialogResult.OK
                ' On failed validation, DialogResult returns to None and the close is cancelled so
                ' the user can correct the form.
                If ValidateForm() Then
                    Ulozit()
                Else
                    Me.DialogResult = DialogResult.None
                    e.Cancel = True
                End If
            Case Else
                ' Cancel, the window's close box or any other non-OK result in new mode removes
                ' the row with iID.
                If AddNewMode Then DeleteOnCancelNew()
        End Select
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim oMyCmd As New SqlCommand()
        oMyCmd.Connection = Database.Connection

        Try
            ' The row is deleted by ID alone.
            oMyCmd.CommandText = "DELETE FROM DOKLADY_VAZBY_Zalohy WHERE ID=" & iID
            oMyCmd.ExecuteNonQuery()
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(oMyCmd)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when a document is picked. The date comes from its issue date, and the amounts, rate
    ''' and foreign currency come from UniversalController.Castka. SetTlacitka then re-enables the
    ''' inputs if the ID is at least 1.
    ''' </summary>
    Private Sub AX_Doklad1_SelectDoklad(ByVal ID As Integer) Handles AX_Doklad1.SelectDoklad
        Try
            Dim castkaDokladu As Core.NETCore.Doklady.UniversalController.CastkaDokladu = Core.NETCore.Doklady.UniversalController.Castka(ID)

            DT_Od.Value = Core.NETCore.Doklady.Prijate.Doklad.DatumVystaveni(ID)
            nmCastkaCizi.Text = castkaDokladu.Castka_Cizi
            nmCastka.Text = castkaDokladu.Castka
            nmKurz.Text = castkaDokladu.Kurz
            Ciselnik.FillList(Ciselnik.enumCiselnikList.cnt_MENA, CboMena, 1, castkaDokladu.IDMenaCizi, True, " ")

            SetTlacitka()
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' True when another link row with a different ID already uses the selected advance document.
    ''' After an error the function falls through and returns False, the default for Boolean.
    ''' </summary>
    Private Function MaDokladJinouVazbu() As Boolean
        Dim oMyCmd As New SqlCommand()
        oMyCmd.Connection = Database.Connection
        Dim oMyRead As SqlDataReader = Nothing
        Try
            oMyCmd.CommandText = "SELECT * from DOKLADY_VAZBY_Zalohy WITH (NOLOCK) WHERE      ID<>" & iID & " AND ID_Zaloha=" & AX_Doklad1.IDDoklad
            oMyRead = oMyCmd.ExecuteReader
            If oMyRead.Read Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(oMyRead, oMyCmd)
        End Try
    End Function

    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        ' Opens EditPredkontace_Zaloha for this row's ID; SetTlacitka disables the button in
        ' read-only mode.
        Core.NETCore.Accounting.UI.EditPredkontace_Zaloha(iID)
    End Sub
    Private Sub nmCastkaCizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCastkaCizi.ValueChanged
        Prepocet()
    End Sub
    Private Sub nmKurz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmKurz.ValueChanged
        Prepocet()
    End Sub
    ''' <summary>
    ''' Local amount is foreign amount times rate, e.g. 100 × 25.5 = 2550. Any conversion error is
    ''' swallowed and leaves nmCastka unchanged.
    ''' </summary>
    Private Sub Prepocet()
        Try
            nmCastka.Text = cSysnum(nmCastkaCizi.Text) * cSysnum(nmKurz.Text)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Inputs are enabled only while a document is selected. The read-only block runs afterwards,
    ''' so it overrides that and also disables OK, the posting button and the picker's buttons.
    ''' </summary>
    Private Sub SetTlacitka()

        If AX_Doklad1.IDDoklad < 1 Then
            nmCastka.Enabled = False
            nmCastkaCizi.Enabled = False
            nmKurz.Enabled = False
            CboMena.Enabled = False
            DT_Od.Enabled = False
        Else
            nmCastka.Enabled = True
            nmCastkaCizi.Enabled = True
            nmKurz.Enabled = True
            CboMena.Enabled = True
            DT_Od.Enabled = True
        End If

        If IsReadOnly Then
            nmCastka.Enabled = False
            nmCastkaCizi.Enabled = False
            nmKurz.Enabled = False
            CboMena.Enabled = False
            DT_Od.Enabled = False

            BtnOK.Enabled = False
            BtnPredkontace.Enabled = False
            AX_Doklad1.View_ClearButton = False
            AX_Doklad1.View_GetButton = False
        End If
    End Sub

End Class
