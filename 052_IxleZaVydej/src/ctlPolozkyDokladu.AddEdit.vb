' Handles the item grid actions of an issued document: adding, editing, clearing discounts,
' deleting and detaching items, and writing the document to stock. Each action first checks the
' document state: locked period via Overovani.Uzamceno, Doklad.TisknutoFM, and Doklad.Tisknuto
' unless the user is a supervisor or holds right 373. It then checks a right specific to the
' action. Add and Edit open a late-bound, type-specific dialog keyed by the item ID, and on OK
' call Polozka.AddChainedItem, raise event_OnEdit with the grid row count and reload through
' Nacist. Delete and ZrusitSlevu end with the same event-then-reload pair, Detach does so only
' when something changed, and Vyskladnit reloads in its Finally block.
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Enums
Imports Core.NETCore.Database
Imports Ixleza.Controls.UI
Imports System.Data.SqlClient
Imports Core.NETCore.Users
Imports Core.NETCore
Imports System.Reflection
Imports Core
Imports Core.Taxes
Imports Core.Periody

Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Creates a new item of the given type for the current document. The checks run in order and
    ''' stop at the first hit, each with its own message; unlike Edit there is no supervisor
    ''' override here. Goods need right 349, and also 16201 when JeDobropis is set. Dobropis_zbozi
    ''' needs only 349, and every other type needs 350.
    ''' </summary>
    Public Sub Add(Optional ByVal TypPolozky As Vydane.Enums.TypPolozky = Vydane.Enums.TypPolozky.zbozi)

        If Overovani.Uzamceno(Me.IDDoklad) Then
            MsgboxTranslated(LocalizedString(1034), MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If
        If Doklad.TisknutoFM(Me.IDDoklad) Then
            MsgboxTranslated(LocalizedString(1061), MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If

        ' And does not short-circuit, so the right-373 check is evaluated even for documents that
        ' are not printed. The message shows only when the document is printed and the user is
        ' neither a supervisor nor a holder of right 373.
        If Doklad.Tisknuto(Me.IDDoklad) AndAlso Not (CurrentConnection.mdCurrent.User.IsSupervisor) And Not (AccessRightManager.OveritOpravneni(373, False)) Then
            MsgboxTranslated(LocalizedString(1036), MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If

        Select Case TypPolozky
            Case TypPolozky.zbozi
                If Not (AccessRightManager.OveritOpravneni(349)) Then Exit Sub
                If Me.JeDobropis AndAlso Not AccessRightManager.OveritOpravneni(16201) Then
                    Exit Sub
                End If
            Case TypPolozky.Dobropis_zbozi
                If Not (AccessRightManager.OveritOpravneni(349)) Then Exit Sub
            Case Else
                If Not (AccessRightManager.OveritOpravneni(350)) Then Exit Sub
        End Select

        ' Service items take the Else branch instead, where Doklad.AddServiceItemDialog handles
        ' them without the row preparation done below.
        If TypPolozky <> Vydane.Enums.TypPolozky.sluzba Then
            ' Only the types that have a dialog below get a row.
            Select Case TypPolozky
                Case TypPolozky.zbozi, TypPolozky.text, TypPolozky.Sleva, TypPolozky.Zaloha, 600
                Case Else
                    Exit Sub
            End Select
            ' The ID is taken before any dialog opens so the dialog works on a concrete row. The
            ' UPDATE fills that row's type, document, issue movement, rate and warranty defaults
            ' from this control's fields, and it matches only a row that already carries this ID.
            Dim intNewID As Integer = NewID("DOKLADY_Polozky")
            Dim kmd As New SqlCommand
            Try
                kmd.CommandText = "UPDATE DOKLADY_Polozky SET			" & _
            "ID_Typ=@ID_Typ, 				" & _
            "ID_Doklad=@ID_Doklad, 				" & _
            "ID_DruhPohybu=@ID_DruhPohybu, 				" & _
            "Kurz=@Kurz, 				" & _
            "Zaruka_Dny=@Zaruka_Dny, 				" & _
            "Zaruka_Mesice=@Zaruka_Mesice, 				" & _
            "Zaruka_Roky=@Zaruka_Roky WHERE	ID=@ID"
                kmd.Parameters.AddWithValue("@ID_Typ", CInt(TypPolozky))
                kmd.Parameters.AddWithValue("@ID_Doklad", Me.IDDoklad)
                kmd.Parameters.AddWithValue("@ID_DruhPohybu", CInt(DruhPohybu.Vydej))
                kmd.Parameters.AddWithValue("@Kurz", Me.Kurz)
                kmd.Parameters.AddWithValue("@Zaruka_Dny", Me.iZaruka_Dny)
                kmd.Parameters.AddWithValue("@Zaruka_Mesice", Me.iZaruka_Mesice)
                kmd.Parameters.AddWithValue("@Zaruka_Roky", Me.iZaruka_Roky)
                kmd.Parameters.AddWithValue("@ID", intNewID)
                kmd.Connection = Connection
                kmd.ExecuteNonQuery()
            Catch Ex As Exception
                ' A failed UPDATE is reported here but does not stop the method; the dialog below
                ' still opens for intNewID.
                Core.NETCore.UI.ErrorHandler.HandleErr(Ex, MethodInfo.GetCurrentMethod)
            Finally
                Close(kmd)
            End Try

            ' Declared as Object so ShowDialog and Dispose bind late across the unrelated dialog
            ' classes.
            Dim fForm As Object = Nothing
            Select Case TypPolozky
                Case TypPolozky.zbozi
                    fForm = New Add_Polozka_Zbozi(intNewID, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.IDPrijemce, Me.Kurz, True, False, "", Me.JeDobropis)
                Case TypPolozky.text
                    fForm = New Add_Polozka_text(intNewID, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.Kurz, True, False, "", Me.JeDobropis)
                Case TypPolozky.Sleva
                    fForm = New Add_Polozka_Sleva(intNewID, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.Kurz, True, False, "")
                Case TypPolozky.Zaloha
                    fForm = New Add_Polozka_Zaloha(intNewID, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.Kurz, True, False, "")
                Case 600
                    ' The bonus dialog always receives False as its last argument, whatever
                    ' JeDobropis holds.
                    fForm = New Add_Polozka_Bonus(intNewID, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.IDPrijemce, Me.Kurz, True, False, "", False)
            End Select

            Dim oDialogResult As DialogResult = fForm.ShowDialog()
            Try
                If oDialogResult = Windows.Forms.DialogResult.OK Then
                    Polozka.AddChainedItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, intNewID)
                    ' The row count is read before Nacist runs, so handlers get the count from
                    ' before the reload.
                    RaiseEvent event_OnEdit(Me.Grd.Rows.Count)
                    Me.Nacist()
                End If

                ' Retry saves exactly like OK and then calls Add again for the same type,
                ' rerunning every check. Each repeat nests another call, and this dialog is
                ' disposed only after the nested call returns.
                If oDialogResult = Windows.Forms.DialogResult.Retry Then
                    Polozka.AddChainedItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, intNewID)
                    RaiseEvent event_OnEdit(Me.Grd.Rows.Count)
                    Me.Nacist()
                    Me.Add(TypPolozky)
                End If
            Catch Ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(Ex, MethodInfo.GetCurrentMethod)
            Finally
                If fForm IsNot Nothing Then fForm.Dispose()
            End Try

        Else
            If Doklad.AddServiceItemDialog(Me.IDDoklad, frmAddService.DocumentType.Vydej) Then
                RaiseEvent event_OnEdit(Me.Grd.Rows.Count)
                Me.Nacist()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes discounts from every item of the document in one UPDATE. Post-discount prices take
    ''' the base prices, discount amounts and percentage become zero, and VAT is recomputed from
    ''' DPHSazba as a percentage. Example: Cena_MJ 100, DPHSazba 21 and Mnozstvi_Vydej 3 give
    ''' Cena_MJ_DPH 100*1.21-100 = 21 and Cena_Celkem_DPH 63.
    ''' </summary>
    Private Sub ZrusitSlevu()
        Dim sReadOnly As Boolean = False
        Dim sReadOnlyReason As String = ""

        ' These checks do not exit early. Each later match overwrites the reason, so the message
        ' shows the last match in the order lock, storno, FM print, print.
        If Overovani.Uzamceno(Me.IDDoklad) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1034)
        End If

        If Doklad.StornoDocumentSimple(Me.IDDoklad) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1035)
        End If

        If Doklad.TisknutoFM(Me.IDDoklad) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1061)
        End If

        If Doklad.Tisknuto(Me.IDDoklad) AndAlso Not (CurrentConnection.mdCurrent.User.IsSupervisor) And Not (AccessRightManager.OveritOpravneni(373, False)) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1036)
        End If

        ' As in Edit, only a supervisor may change a read-only document.
        If sReadOnly AndAlso Not CurrentConnection.mdCurrent.User.IsSupervisor Then
            MsgboxTranslated(sReadOnlyReason, MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If

        ' Right 351 is the same one Edit requires, and it is checked only after the read-only gate
        ' passes.
        If Not AccessRightManager.OveritOpravneni(351) Then Exit Sub

        Dim kmd As New SqlCommand()
        Try
            kmd.CommandText = "UPDATE " & _
                    "    DOKLADY_Polozky " & _
                    "SET " & _
                    "           Cena_MJ_PoSleve=Cena_MJ ," & _
                    "                    Cena_MJ_PoSleve_Cizi=Cena_MJ_Cizi ," & _
                    "                    Cena_Celkem_PoSleve=Cena_Celkem," & _
                    "                    Cena_Celkem_PoSleve_Cizi=Cena_Celkem_Cizi," & _
                    "                    Sleva_Castka=0.0 ," & _
                    "                    Sleva_Castka_Cizi=0.0 ," & _
                    "                    Sleva_Procenta=0.0," & _
                    "                    Cena_MJ_DPH=(Cena_MJ * (1 + (DPHSazba /100))) - Cena_MJ ," & _
                    "                    Cena_Celkem_DPH=((Cena_MJ * (1 + (DPHSazba /100))) - Cena_MJ) * Mnozstvi_Vydej ," & _
                    "                    Cena_Celkem_DPH_Cizi=((Cena_MJ_Cizi * (1 + (DPHSazba /100))) - Cena_MJ_Cizi) * Mnozstvi_Vydej " & _
                    " WHERE" & _
                    "       ID_Doklad=@ID_Doklad" & _
                    "                        "
            kmd.Parameters.AddWithValue("@ID_Doklad", Me.IDDoklad)
            kmd.Connection = Connection
            kmd.ExecuteNonQuery()

            RaiseEvent event_OnEdit(Me.Grd.Rows.Count)
            Me.Nacist()
        Catch Ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(Ex, MethodInfo.GetCurrentMethod)
        Finally
            Close(kmd)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the dialog for the first selected grid row only. Unlike Add, read-only states do not
    ''' stop it: the dialog opens with sReadOnly and the last matching reason, so a locked item can
    ''' still be viewed.
    ''' </summary>
    Private Sub Edit()

        Dim sReadOnly As Boolean = False
        Dim sReadOnlyReason As String = ""

        If Overovani.Uzamceno(Me.IDDoklad) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1034)
        End If

        If Doklad.StornoDocumentSimple(Me.IDDoklad) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1035)
        End If

        If Doklad.TisknutoFM(Me.IDDoklad) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1061)
        End If

        If Doklad.Tisknuto(Me.IDDoklad) AndAlso Not (CurrentConnection.mdCurrent.User.IsSupervisor) And Not (AccessRightManager.OveritOpravneni(373, False)) Then
            sReadOnly = True
            sReadOnlyReason = LocalizedString(1036)
        End If

        If Not AccessRightManager.OveritOpravneni(351) Then Exit Sub

        Dim fForm As Object = Nothing

        Try
            ' The type code is read from the ID_Typ cell text. Val of an empty cell gives 0, which
            ' matches no case and leaves fForm as Nothing. Type 500 is only handled here, and type
            ' 2 is created by Add through AddServiceItemDialog.
            Select Case Val(Me.Grd.Selected.Rows(0).Cells("ID_Typ").Text & "")
                Case 1
                    fForm = New Add_Polozka_Zbozi(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.IDPrijemce, Me.Kurz, False, sReadOnly, sReadOnlyReason, Me.JeDobropis)
                Case 2
                    fForm = New Add_Polozka_Sluzba(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.Kurz, False, sReadOnly, sReadOnlyReason, Me.JeDobropis)
                Case 15
                    fForm = New Add_Polozka_Sleva(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.Kurz, False, sReadOnly, sReadOnlyReason)
                Case 7
                    fForm = New Add_Polozka_text(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.Kurz, False, sReadOnly, sReadOnlyReason, Me.JeDobropis)
                Case 21
                    fForm = New Add_Polozka_Zaloha(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.Kurz, False, sReadOnly, sReadOnlyReason)
                Case 500
                    fForm = New Add_Polozka_KorekceCeny(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.IDPrijemce, Me.Kurz, False, sReadOnly, sReadOnlyReason, True)
                Case 600
                    fForm = New Add_Polozka_Bonus(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.IDDoklad, Me.IDMena, Me.IDMenaCizi, Me.IDPartner, Me.IDPrijemce, Me.Kurz, False, sReadOnly, sReadOnlyReason, Me.JeDobropis)
            End Select


            '============================================ PRO SUPERVISORA POVOLENO EDITOVAT
            If CBool(fForm.ShowDialog() = DialogResult.OK And (Not (sReadOnly) Or CurrentConnection.mdCurrent.User.IsSupervisor)) Then
                ' Reached only when the dialog returned OK and the document is either writable or
                ' the user is a supervisor. ShowDialog runs first, so a read-only dialog still
                ' opens even when its result will be ignored.
                Polozka.AddChainedItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, Me.Grd.Selected.Rows(0).Cells("ID").Value)
                RaiseEvent event_OnEdit(Me.Grd.Rows.Count)
                Me.Nacist()
            End If

        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, MethodInfo.GetCurrentMethod)
        Finally
            If fForm IsNot Nothing Then fForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes all selected items through Polozka.DeleteByIDsWithOrderDialog after the same lock,
    ''' FM-print and print checks as Add, plus right 352. The event and reload follow whenever that
    ''' call returns without throwing.
    ''' </summary>
    Private Sub Delete()

        If Overovani.Uzamceno(Me.IDDoklad) Then
            MsgboxTranslated(LocalizedString(1034), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If Doklad.TisknutoFM(Me.IDDoklad) Then
            MsgboxTranslated(LocalizedString(1061), MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If
        If Doklad.Tisknuto(Me.IDDoklad) AndAlso Not (CurrentConnection.mdCurrent.User.IsSupervisor) And Not (AccessRightManager.OveritOpravneni(373, False)) Then
            MsgboxTranslated(LocalizedString(1036), MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If
        If Not AccessRightManager.OveritOpravneni(352) Then Exit Sub

        Try
            Polozka.DeleteByIDsWithOrderDialog(Grd.SelectedIDs)
            RaiseEvent event_OnEdit(Me.Grd.Rows.Count)
            Me.Nacist()
        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the selected items. A supervisor can pass the lock and FM-print checks by
    ''' confirming a prompt, and the same prompt text is used for both; other users are stopped with
    ''' the matching message. Right 352, shared with Delete, and a final Yes confirmation are still
    ''' required.
    ''' </summary>
    Private Sub Detach()

        If Overovani.Uzamceno(Me.IDDoklad) Then
            If CurrentConnection.mdCurrent.User.IsSupervisor Then
                If MsgboxTranslated("Doklad se nachází v uzamčeném období. Vaše oprávnění přesto umožňuje odpojení položky. Přejete si pokračovat?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            Else
                MsgboxTranslated(LocalizedString(1034), MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If
        End If
        If Doklad.TisknutoFM(Me.IDDoklad) Then
            If CurrentConnection.mdCurrent.User.IsSupervisor Then
                If MsgboxTranslated("Doklad se nachází v uzamčeném období. Vaše oprávnění přesto umožňuje odpojení položky. Přejete si pokračovat?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            Else
                MsgboxTranslated(LocalizedString(1061), MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If
        End If

        If Doklad.Tisknuto(Me.IDDoklad) AndAlso Not (CurrentConnection.mdCurrent.User.IsSupervisor) And Not (AccessRightManager.OveritOpravneni(373, False)) Then
            MsgboxTranslated(LocalizedString(1036), MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If
        If Not AccessRightManager.OveritOpravneni(352) Then Exit Sub

        If MsgboxTranslated("Opravdu odpojit označené položky dokladu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        Try
            Dim bChanged As Boolean = False
            For index = 0 To Me.Grd.Selected.Rows.Count - 1
                ' Only items whose Polozka.IDDokladSkladovy value is above 1 are detached; the
                ' others are skipped without a message. Example: of two selected items with values
                ' 0 and 57, only the second is passed to DetachByID.
                If Polozka.IDDokladSkladovy(Me.Grd.Selected.Rows(index).Cells("ID").Value) > 1 Then
                    If Polozka.DetachByID(Val(Me.Grd.Selected.Rows(index).Cells("ID").Value & "")) Then
                        bChanged = True
                    End If
                End If
            Next
            ' bChanged becomes True only when at least one DetachByID returned True, so a pass
            ' that changes nothing skips the event and the reload.
            If bChanged = True Then
                RaiseEvent event_OnEdit(Me.Grd.Rows.Count)
                Me.Nacist()
            End If
        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by Vyskladnit before writing to stock, with a cancel flag that the code reads
    ''' afterwards. If the flag is True the write is skipped and Vyskladnit returns False.
    ''' </summary>
    Public Event Naskladneni As NaskladneniEventHandler

#Region "Publikovane metody"
    ''' <summary>
    ''' Writes the document to stock and reports success. A locked period returns False before the
    ''' Try, so no reload happens on that path; an already written document shows message 1063 and
    ''' returns True. The two ZapsatNaSklad calls differ only in passing JeDobropis as the last
    ''' argument. An exception shows message 1064 with Err.Description and the function returns its
    ''' default, False, while Finally reloads the grid on every path inside the Try.
    ''' </summary>
    Public Function Vyskladnit() As Boolean
        If Overovani.Uzamceno(Me.IDDoklad) Then
            MsgboxTranslated(LocalizedString(1034), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Try
            If Not Doklad.ZapsanoNaSklad(Me.IDDoklad) Then

                Dim cancel As Boolean = False
                RaiseEvent Naskladneni(cancel)
                If cancel Then Return False

                If Not Me.JeDobropis Then Return Doklad.ZapsatNaSklad(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.IDDoklad, False)
                Return Doklad.ZapsatNaSklad(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.IDDoklad, True)
            Else
                MsgboxTranslated(LocalizedString(1063), MsgBoxStyle.Information, Nothing, "")
                Return True
            End If
        Catch
            MsgboxTranslated(LocalizedString(1064) & " " & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        Finally
            Me.Nacist()
        End Try
    End Function
#End Region

End Class
