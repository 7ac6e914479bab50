' Loads one record from DOKLADY into this contract-item form and shows it for the contract in
' iIDSmlouva. Nacist shows a wait cursor on the form and the main window and puts the partner's
' name in the caption. If the query finds the row, dates, currency, rates, variable symbol and
' payment method come either from defaults (new mode) or from the row, and the type options,
' foreign-currency flag, price type and all amounts always come from the row. After the reader is
' closed, the processing state and buttons are refreshed, unless an exception went to the shared
' error handler, and the cursor is restored either way.
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Doklady.Ostatni
Imports Core.NETCore.Partneri
Imports Core.NETCore.UserInterface
Imports Core.Setting

Partial Public Class AddSmlouvaPolozka
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()
        ' DoEvents before and after the cursor change lets the wait cursor paint before the query
        ' blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' This runs before the Try block, so an exception from the partner lookup is not passed to
        ' this method's error handler.
        Me.Text = "Položky smlouvy s: " & Partner.Nazev(Smlouva.IDPartner(iIDSmlouva))
        Me.ICaptionEditForm1.Text = Me.Text

        Dim cmdCommadToExec As SqlClient.SqlCommand = Nothing
        Dim RdrDataReader As SqlClient.SqlDataReader = Nothing
        Try
            Dim SQL As String = "SELECT * from DOKLADY where ID=@ID"
            cmdCommadToExec = New SqlClient.SqlCommand(SQL, Database.Connection)
            ' The record is chosen by _documentId, not by the contract id that was used for the
            ' caption.
            cmdCommadToExec.Parameters.AddWithValue("@ID", _documentId)

            RdrDataReader = cmdCommadToExec.ExecuteReader

            ' If no row matches, every control keeps its current value, but the processing state
            ' and buttons are still refreshed below.
            If RdrDataReader.Read Then
                ' New mode still needs the row to exist: dates default to the server date,
                ' currency to the main trading currency, both rates to 1.0, and the payment method
                ' list is filled with 1 as its selection argument.
                If AddNewMode Then
                    DT_Uhrada.Value = Core.DateTime.ServerDateTime.ServerDate
                    DT_Splatnost.Value = Core.DateTime.ServerDateTime.ServerDate
                    DT_ZdanPlneni.Value = Core.DateTime.ServerDateTime.ServerDate
                    Ciselnik.FillList(19, Me.CboMenaCizi, 2, SettingForMenaKurz.HlavniObchodniMena, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Me.nmKurz.Value = 1.0
                    Me.nmKurzDPH.Value = 1.0
                    Me.TxtVarSymbol.Text = ""
                    Core.NETCore.Partneri.UI.FillListOfPaymentOptions(Me.CboFormaUhrady, 1, Core.NETCore.Payments.Enums.PaymentTypes.All, -1, "")
                Else
                    DT_Uhrada.Value = RdrDataReader.Item("Datum")
                    DT_Splatnost.Value = RdrDataReader.Item("Datum_Splatnost")
                    DT_ZdanPlneni.Value = RdrDataReader.Item("Datum_ZdanPlneni")
                    ' Appending "" turns a DBNull into an empty string, so Val returns 0 instead
                    ' of throwing; for example, a NULL ID_Mena_Cizi is passed as currency 0.
                    Ciselnik.FillList(19, Me.CboMenaCizi, 2, CInt(Val(RdrDataReader.Item("ID_Mena_Cizi") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Me.nmKurz.Value = cSysnum(CStr(RdrDataReader.Item("Kurz") & ""))
                    Me.nmKurzDPH.Value = cSysnum(CStr(RdrDataReader.Item("Kurz_DPH") & ""))

                    TxtVarSymbol.Text = Trim(CStr(RdrDataReader.Item("VariabilniSymbol") & ""))

                    Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, CInt(Val(RdrDataReader.Item("ID_FormaUhrady") & "")), Core.NETCore.Payments.Enums.PaymentTypes.All, -1, "")
                End If

                ' A zero or NULL ID_TypZavazku selects OptZavazek, and any other value selects
                ' OptPohledavka.
                If Val(RdrDataReader.Item("ID_TypZavazku") & "") = 0 Then
                    OptZavazek.Checked = True
                Else
                    OptPohledavka.Checked = True
                End If
                ' Only an exact 1 checks the foreign-currency box, so NULL, 0 or 2 all leave it
                ' unchecked.
                If Val(RdrDataReader.Item("Je_Zahranicni") & "") = 1 Then
                    Me.chkCiziMena.Checked = True
                Else
                    Me.chkCiziMena.Checked = False
                End If
                Core.NETCore.Doklady.UI.LoadList_TypCeny(Me.cboTypCeny, CType(CInt(Val(RdrDataReader.Item("ID_TypCeny") & "")), Core.NETCore.Doklady.Vydane.Enums.TypCeny))

                ' Math.Abs drops the stored sign, so -1210 is shown as 1210, and NULL amounts
                ' reach cSysnum as an empty string.
                Me.nmZaklad_Osvobozena.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Zaklad_Osvobozena") & "")))
                Me.nmZaklad_Snizena.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Zaklad_Snizena") & "")))
                Me.nmDPH_Snizena.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Dan_Snizena") & "")))
                Me.nmCelkem_Snizena.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Celkem_Snizena") & "")))
                Me.nmZaklad_Zakladni.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Zaklad_Zakladni") & "")))
                Me.nmDPH_Zakladni.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Dan_Zakladni") & "")))
                Me.nmCelkem_Zakladni.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Celkem_Zakladni") & "")))

                Me.nmZaklad_Osvobozena_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Zaklad_Osvobozena_Cizi") & "")))
                Me.nmZaklad_Snizena_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Zaklad_Snizena_Cizi") & "")))
                Me.nmDPH_Snizena_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Dan_Snizena_Cizi") & "")))
                Me.nmCelkem_Snizena_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Celkem_Snizena_Cizi") & "")))
                Me.nmZaklad_Zakladni_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Zaklad_Zakladni_Cizi") & "")))
                Me.nmDPH_Zakladni_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Dan_Zakladni_Cizi") & "")))
                Me.nmCelkem_Zakladni_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Celkem_Zakladni_Cizi") & "")))

                Me.nmCelkem.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka") & "")))
                Me.nmCelkem_Cizi.Value = Math.Abs(cSysnum(CStr(RdrDataReader.Item("Castka_Cizi") & "")))
            End If

            ' The reader is closed here, before the follow-up calls run, so the connection no
            ' longer has it open.
            Database.Close(RdrDataReader, cmdCommadToExec)

            NacistStavZpracovani()
            Me.SetTlacitka()

        Catch Ex As System.Exception

            ' The IsClosed check skips a second close when the exception came after the normal
            ' close above, or when the reader was never opened.
            If RdrDataReader IsNot Nothing AndAlso Not RdrDataReader.IsClosed Then
                Database.Close(RdrDataReader, cmdCommadToExec)
            End If

            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

        ' Cursor restore sits after the Try, so it runs after both a successful load and an error
        ' the handler caught.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

End Class
