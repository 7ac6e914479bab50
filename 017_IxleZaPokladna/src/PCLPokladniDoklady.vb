' Creates, opens, prints and deletes cash documents stored as rows of DOKLADY_PrijmoveDoklady. The
' Add overloads share one path. First they get a new row ID from NewID. Then an UPDATE stamps that
' row with the user, the document currency, the main business currency and the exchange rate.
' Finally they pick an editor form by movement type and show it. Each form is either docked in the
' main window, following the current user's setting, or shown with the active form as owner. Open
' and Print read the row's ID_Druh to choose the form. Delete runs its checks and clean-up before
' removing the row.
Imports Core.NETCore.Users

''' <summary>
'''         Pokladní doklad
''' </summary>
Public Class PCLPokladniDoklady  : Inherits Core.NETCore.Pokladna.IxlezaInterface_PokladniDoklad 

#Region "Shared"

    ''' <summary>
    '''   Vrací instanci IxlezaInterface_PokladniDoklad
    ''' </summary>
    Public Shared ReadOnly Property GetInterface As PCLPokladniDoklady
        Get
            ' Every read of this property builds a fresh instance; nothing is cached or shared
            ' between callers.
            Return New PCLPokladniDoklady
        End Get
    End Property
#End Region

    ''' <summary>
    '''     Přidá nový pokladní doklad na základě uživatelského
    '''     rozhodnutí
    ''' </summary>
    Overrides Function Add() As Integer
        ' When the type dialog is cancelled, no row is created and the method returns the default
        ' ID of 0.
        Dim Frm As FrmGetType
        Dim Cmd As SqlClient.SqlCommand
        Dim ID As Integer
        Dim Form As Object

        Frm = New FrmGetType
        If Frm.ShowDialog = DialogResult.OK Then
            ' The UPDATE below only fills in a row with this ID, so the row must already exist
            ' once NewID returns.
            ID = Core.NETCore.Database.NewID("DOKLADY_PrijmoveDoklady")
            ' This overload takes no currency, so the document and base currency are both the main
            ' business currency and the rate is fixed at 1.0.
            Cmd = New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & _
                ", ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & _
                ", ID_MenaZakladni=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & _
                ", Kurz=1.0 where ID=" & ID, Core.NETCore.Database.Connection)
            Cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(Cmd)

            Form = Nothing

            'Typ Pohybu
            If Frm.OptPrijem.Checked = True Then
                    ' The True argument is passed to every editor form opened from Add; Open
                    ' passes False for the same forms.
                    Form = New Add_PrijmovyDoklad(ID, True)
            ElseIf Frm.OptVydaj.Checked = True Then
                    Form = New Add_VydajovyDoklad(ID, True)
            ElseIf Frm.OptPrevodz.Checked = True Then
                    Form = New Add_Prevod_do(ID, True)
            ElseIf Frm.optKontrola.Checked = True Then
                Form = New Add_Kontrola(ID, True)

            End If

            ' If the current user's setting says so, the form is docked inside the main window
            ' through AddForm, which needs the form to implement IForm. Otherwise it is shown as a
            ' dialog or a modeless window, matching the modality of the active form.
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) = True Then
                Core.NETCore.UserInterface.MainForm.GetNew().AddForm(CType(Form, Ixleza.Controls.IForm))
            Else
                ' With no active form, the editor falls back to a plain modal dialog.
                If System.Windows.Forms.Form.ActiveForm IsNot Nothing Then
                    If System.Windows.Forms.Form.ActiveForm.Modal = True Then
                        Form.ShowDialog(System.Windows.Forms.Form.ActiveForm)
                    Else
                        Form.Show(System.Windows.Forms.Form.ActiveForm)
                    End If
                Else
                    ' Form is declared as Object, so Show and ShowDialog here are late-bound calls
                    ' resolved at run time.
                    Form.ShowDialog()
                End If
            End If
        End If
        Frm.Dispose()

        Return ID
    End Function

    ''' <summary>
    ''' Used when the caller already knows the movement type, so no type dialog appears. This is the
    ''' only way in, apart from the scheduler overload, to open the opening-balance form.
    ''' </summary>
    Overrides Function Add(Typ As Core.NETCore.Pokladna.Enums.TypPohybu, IDMena As Int32) As Integer
        Dim Cmd As SqlClient.SqlCommand
        Dim ID As Integer
        Dim Form As Object = Nothing

        ID = Core.NETCore.Database.NewID("DOKLADY_PrijmoveDoklady")

        ' A currency below 1, or equal to 143, is replaced by the main business currency. For
        ' example, IDMena 0 becomes HlavniObchodniMena, while IDMena 5 is kept as it is.
        IDMena = IIf(IDMena < 1 Or IDMena = 143, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, IDMena)

        ' Kurz is 1.0 when the document currency equals the main one, and otherwise the cash-desk
        ' rate from GetExchnageRate2. IIf evaluates both arguments, so the rate lookup runs even
        ' when its result is then thrown away.
        Cmd = New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & _
        ", ID_Mena=" & IDMena & _
        ", ID_MenaZakladni=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & _
        ", Kurz=" & Core.NETCore.Database.cSQLnum(IIf(Core.Setting.SettingForMenaKurz.HlavniObchodniMena <> IDMena, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Pokladna, IDMena, -1).exRate, 1.0)) & " where ID=" & ID, Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)

        'Typ Pohybu
        Select Case Typ
            Case Core.NETCore.Pokladna.Enums.TypPohybu.PrijmovySeznam
                Form = New Add_PrijmovyDoklad(ID, True)
            Case Core.NETCore.Pokladna.Enums.TypPohybu.VydajovySeznam
                Form = New Add_VydajovyDoklad(ID, True)
            Case Core.NETCore.Pokladna.Enums.TypPohybu.PrevodDo
                Form = New Add_Prevod_do(ID, True)
            Case Core.NETCore.Pokladna.Enums.TypPohybu.PocatecniStav
                Form = New Add_PocatecniStav(ID)
            Case Else
                ' Only income, expense, transfer and opening-balance forms exist here. The record
                ' above is removed again before this exit is taken.
                Cmd = New SqlClient.SqlCommand("DELETE DOKLADY_PrijmoveDoklady WHERE ID=@ID", Core.NETCore.Database.Connection)
                Cmd.Parameters.AddWithValue("@ID", ID)
                Cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(Cmd)
                ' Exit Function leaves the method with the default return value of 0, so callers
                ' see 0 when the type is unsupported.
                Exit Function
        End Select

        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            Core.NETCore.UserInterface.MainForm.GetNew().AddForm(CType(Form, Ixleza.Controls.IForm))
        Else
            If System.Windows.Forms.Form.ActiveForm IsNot Nothing Then
                If System.Windows.Forms.Form.ActiveForm.Modal = True Then
                    Form.ShowDialog(System.Windows.Forms.Form.ActiveForm)
                Else
                    Form.Show(System.Windows.Forms.Form.ActiveForm)
                End If
            Else
                Form.ShowDialog()
            End If
        End If

        Return ID
    End Function

    ''' <summary>
    '''     Přidá nový pokladní doklad na základě uživatelského
    '''     rozhodnutí
    ''' </summary>
    Overrides Function Add(IDMena As Int32) As Integer
        Dim Frm As FrmGetType
        Dim Cmd As SqlClient.SqlCommand
        Dim ID As Integer
        Dim Form As Object

        Frm = New FrmGetType
        If Frm.ShowDialog = DialogResult.OK Then
            ID = Core.NETCore.Database.NewID("DOKLADY_PrijmoveDoklady")

            ' Currency fallback is the same as in the typed overload: values below 1, or 143,
            ' become the main business currency.
            IDMena = IIf(IDMena < 1 Or IDMena = 143, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, IDMena)

            ' When IDMena differs from the main currency, for example 5 against 1, Kurz is taken
            ' from GetExchnageRate2 for the cash desk. Otherwise Kurz is written as 1.0.
            Cmd = New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & _
            ", ID_Mena=" & IDMena & _
            ", ID_MenaZakladni=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & _
            ", Kurz=" & Core.NETCore.Database.cSQLnum(IIf(Core.Setting.SettingForMenaKurz.HlavniObchodniMena <> IDMena, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Pokladna, IDMena, -1).exRate, 1.0)) & " where ID=" & ID, Core.NETCore.Database.Connection)
            Cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(Cmd)

            Form = Nothing

            'Typ Pohybu
            If Frm.OptPrijem.Checked = True Then
                Form = New Add_PrijmovyDoklad(ID, True)
            ElseIf Frm.OptVydaj.Checked = True Then
                Form = New Add_VydajovyDoklad(ID, True)
            ElseIf Frm.OptPrevodz.Checked = True Then
                Form = New Add_Prevod_do(ID, True)
            ElseIf Frm.optKontrola.Checked = True Then
                Form = New Add_Kontrola(ID, True)

            End If

            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) = True Then
                Core.NETCore.UserInterface.MainForm.GetNew().AddForm(CType(Form, Ixleza.Controls.IForm))
            Else
                If System.Windows.Forms.Form.ActiveForm IsNot Nothing Then
                    If System.Windows.Forms.Form.ActiveForm.Modal = True Then
                        Form.ShowDialog(System.Windows.Forms.Form.ActiveForm)
                    Else
                        Form.Show(System.Windows.Forms.Form.ActiveForm)
                    End If
                Else
                    Form.ShowDialog()
                End If
            End If
        End If
        Frm.Dispose()

        Return ID
    End Function

    ''' <summary>
    '''     Přidá nový pokladní doklad ze systémového
    '''     plánovače úloh (Schedule engine)
    ''' </summary>
    Overrides Function Add(IDMena As Int32, IDUzivatel As Int32, ShowTypDialog As Boolean, Optional Typ As Core.NETCore.Pokladna.Enums.TypPohybu = Core.NETCore.Pokladna.Enums.TypPohybu.PrijmovySeznam) As Integer
        Dim Frm As FrmGetType
        Dim Cmd As SqlClient.SqlCommand
        Dim ID As Integer
        Dim Form As Object

        If ShowTypDialog = True Then
            Frm = New FrmGetType
            If Not Frm.ShowDialog() = DialogResult.OK Then
                ' A cancelled dialog returns -1 before any row is created, unlike the
                ' parameterless Add, which returns 0 in that case.
                Return -1
            Else
                'Typ Pohybu
                If Frm.OptPrijem.Checked = True Then
                    Typ = Core.NETCore.Pokladna.Enums.TypPohybu.PrijmovySeznam
                ElseIf Frm.OptVydaj.Checked = True Then
                    Typ = Core.NETCore.Pokladna.Enums.TypPohybu.VydajovySeznam
                ElseIf Frm.OptPrevodz.Checked = True Then
                    Typ = Core.NETCore.Pokladna.Enums.TypPohybu.PrevodDo
                ElseIf Frm.optKontrola.Checked = True Then
                    ' -1 marks the control type, which has its own case below.
                    Typ = -1
                End If
            End If
            Frm.Dispose()
        End If

        ' From here on a row exists, because it is created only after the type is known or the
        ' dialog has been confirmed.
        ID = Core.NETCore.Database.NewID("DOKLADY_PrijmoveDoklady")

        ' Values below 1, or 143, are mapped to the main business currency before the rate is
        ' decided.
        IDMena = IIf(IDMena < 1 Or IDMena = 143, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, IDMena)

        Cmd = New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET ID_Uzivatel=" & IDUzivatel & _
        ", ID_Mena=" & IDMena & _
        ", ID_MenaZakladni=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & _
        ", Kurz=" & Core.NETCore.Database.cSQLnum(IIf(Core.Setting.SettingForMenaKurz.HlavniObchodniMena <> IDMena, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Pokladna, IDMena, -1).exRate, 1.0)) & " where ID=" & ID, Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)

        Form = Nothing

        'Typ Pohybu
        Select Case Typ
            Case Core.NETCore.Pokladna.Enums.TypPohybu.PrijmovySeznam
                Form = New Add_PrijmovyDoklad(ID, True)
            Case Core.NETCore.Pokladna.Enums.TypPohybu.VydajovySeznam
                Form = New Add_VydajovyDoklad(ID, True)
            Case Core.NETCore.Pokladna.Enums.TypPohybu.PrevodDo
                Form = New Add_Prevod_do(ID, True)
            Case Core.NETCore.Pokladna.Enums.TypPohybu.PocatecniStav
                Form = New Add_PocatecniStav(ID)
            ' Matches the -1 set for the control choice in the dialog branch, so that choice opens
            ' the control form.
            Case -1
                Form = New Add_Kontrola(ID, True)
            Case Else
                ' Any other type returns -1 without opening a form; the row created above is not
                ' removed on this path.
                Return -1
        End Select

        ' The display rule is the same as in the other overloads: docked in the main window by
        ' user setting, or otherwise shown according to the active form's modality.
        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            Core.NETCore.UserInterface.MainForm.GetNew().AddForm(CType(Form, Ixleza.Controls.IForm))
        Else
            If System.Windows.Forms.Form.ActiveForm IsNot Nothing Then
                If System.Windows.Forms.Form.ActiveForm.Modal = True Then
                    Form.ShowDialog(System.Windows.Forms.Form.ActiveForm)
                Else
                    Form.Show(System.Windows.Forms.Form.ActiveForm)
                End If
            Else
                Form.ShowDialog()
            End If
        End If

        Return ID
    End Function

    ''' <summary>
    '''     Otevře pokladní doklad
    ''' </summary>
    Overrides Sub Open(ID As Int32)
        Dim Cmd As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader
        Dim Form As Object = Nothing

        ' ID_Druh decides which editor form opens. Values 1, 2, 4, 6 and 9 map to income, expense,
        ' transfer, control and opening balance.
        Cmd = New SqlClient.SqlCommand("SELECT ID_Druh from DOKLADY_PrijmoveDoklady where ID=" & ID, Core.NETCore.Database.Connection)
        Reader = Cmd.ExecuteReader

        If Reader.Read Then
            ' Concatenating with an empty string turns a database null into "", which Val reads as
            ' 0. A null or unknown ID_Druh therefore matches no case.
            Select Case Val(Reader.Item("ID_Druh") & "")
                Case 1
                    Form = New Add_PrijmovyDoklad(ID, False)

                Case 2
                    Form = New Add_VydajovyDoklad(ID, False)
                Case 4
                    Form = New Add_Prevod_do(ID, False)
                Case 6
                    Form = New Add_Kontrola(ID, False)
                Case 9
                    Form = New Add_PocatecniStav(ID)
            End Select
        End If

        ' The reader and command are closed before any form is shown, so the connection is free
        ' for the form's own queries.
        Core.NETCore.Database.Close(Reader, Cmd)

        ' A missing row or an unmapped ID_Druh leaves Form as Nothing, and the method quietly does
        ' nothing.
        If Form Is Nothing Then
            Exit Sub
        End If

        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            Core.NETCore.UserInterface.MainForm.GetNew().AddForm(CType(Form, Ixleza.Controls.IForm))
        Else
            If System.Windows.Forms.Form.ActiveForm IsNot Nothing Then
                If System.Windows.Forms.Form.ActiveForm.Modal = True Then
                    Form.ShowDialog(System.Windows.Forms.Form.ActiveForm)
                Else
                    Form.Show(System.Windows.Forms.Form.ActiveForm)
                End If
            Else
                Form.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    '''Vytiskne Pokladní doklad
    ''' </summary>
    Overrides Sub Print(ID As Int32)
        Dim Cmd As SqlClient.SqlCommand
        Dim Form As Object = Nothing
        ' Starts at -1, but the scalar result always replaces it below.
        Dim Typ As Core.NETCore.Pokladna.Enums.TypPohybu = -1

        ' The read uses a nolock hint, so it may see uncommitted data but does not wait on locks
        ' held by other sessions.
        Cmd = New SqlClient.SqlCommand("SELECT ID_Druh from DOKLADY_PrijmoveDoklady with (nolock) where ID=" & ID, Core.NETCore.Database.Connection)
        ' ExecuteScalar returns Nothing when no row matches; Nothing & "" gives "", and Val yields
        ' 0, so the Typ > 0 check skips printing.
        Typ = Val(Cmd.ExecuteScalar & "")
        Core.NETCore.Database.Close(Cmd)

        If Typ > 0 Then
            ' Only income and expense documents have print forms. Other positive types get a
            ' translated message instead.
            Select Case Typ
                Case Core.NETCore.Pokladna.Enums.TypPohybu.PrijmovySeznam
                    Form = New Tisk_PrijmovyDoklad(ID)
                    ' The print form is modal and is disposed as soon as it closes, so nothing
                    ' stays alive after Print returns.
                    Form.ShowDialog()
                    Form.Dispose()
                Case Core.NETCore.Pokladna.Enums.TypPohybu.VydajovySeznam
                    Form = New Tisk_VydajovyDoklad(ID)
                    Form.ShowDialog()
                    Form.Dispose()
                Case Else
                    Ixleza.Controls.UI.MsgboxTranslated("Nepodporovaný typ dokladu pro tisk. ", MsgBoxStyle.Information, Nothing, "")
            End Select
        End If


    End Sub

    ''' <summary>
    '''     Odstraní doklad z databáze
    ''' </summary>
    ''' <param name="ID">ID pokladního dokladu</param>
    Overrides Function Delete(ID As Int32) As Boolean

        Dim SQLCmd As New Core.IxlezaSQLCommand

        Try
            If Core.NETCore.Pokladna.PokladniDoklad.TisknutoFM(ID) = True Then
                Ixleza.Controls.UI.MsgboxTranslated("Nelze odstranit doklad vytištěný přes fiskální modul.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If

            If AccessRightManager.OveritOpravneni(463) = False Then
                Return False
            End If

            ' Payments tied to this document are removed before the document itself. If that
            ' fails, the method stops and the document row stays.
            If Core.Uhrady.Uhrada.DeleteByPaymentID(ID) = False Then
                Return False
            End If

            ' The log text is built from lookups by document ID. It is written while the row still
            ' exists, before the DELETE below.
            Core.NETCore.ChangeLog.Logger.WriteLog(ID, Core.NETCore.ChangeLog.Enums.RecordTypes.PokladniDoklad, Core.NETCore.ChangeLog.Enums.RecordChangeTypes.Deleted, "Odstranění pokladního dokladu číslo " & Core.NETCore.Pokladna.PokladniDoklad.Cislo(ID) & " na částku " & Core.NETCore.Pokladna.PokladniDoklad.Castka(ID))


            SQLCmd.CommandText = "DELETE  DOKLADY_PrijmoveDoklady WHERE ID=" & ID
            ' Success is returned only after this DELETE completes. Any exception in the whole
            ' sequence is passed to the error handler and yields False.
            SQLCmd.ExecuteNonQuery(5)

            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            ' The finally block closes the command on every exit, including the early False
            ' returns taken before it is used.
            Core.NETCore.Database.Close(SQLCmd)
        End Try

    End Function

End Class
