''' <summary>
''' Rewrites the stored rate of one DOKLADY row and recomputes its domestic amounts, and those of
''' its DOKLADY_Polozky rows, from the _Cizi columns. The constructor loads the current Kurz and
''' ID_Mena_Cizi into nmKurzPuvodni, nmKurzNovy and CboMena. Closing with OK runs ValidateForm and
''' then Ulozit. Ulozit first calls prepocetpolozek for the item rows and updates the header only if
''' at least one item row changed. It can then refresh purchase prices through AktualizovatNC. The
''' setting RateDivide chooses, for both updates, whether the _Cizi values are multiplied or divided
''' by nmKurzNovy.
''' </summary>
Public Class Tools_ZmenaKurzu
    ''' <summary>
    ''' Starts at -1, but the constructor overwrites it before Nacist runs, so every query uses the
    ''' ID the caller passed.
    ''' </summary>
    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' Chooses whether prepocetpolozek matches item rows by ID_Doklad or by ID_DodaciList, and is
    ''' passed on to AktualizovatNC.
    ''' </summary>
    Dim iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek =  Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklady

    Sub New(ByVal IDDoklad As Integer, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek)

        ' Tato volání je vyžadována Návrhářem.
        InitializeComponent()

        ' Both fields must be set before Nacist, because its SELECT and every later update read
        ' iIDDoklad.
        iIDDoklad = IDDoklad
        iTypZobrazeni = TypZobrazeni
        Nacist()

    End Sub

    ''' <summary>
    ''' Both numeric boxes receive the same stored Kurz, so the new value starts equal to the
    ''' original one. If no row matches, the controls keep their designer values and CboMena is not
    ''' filled.
    ''' </summary>
    Private Sub Nacist()
            Dim dr As SqlClient.SqlDataReader = Nothing

            Try
                Dim command As SqlClient.SqlCommand

                command = New SqlClient.SqlCommand("SELECT Kurz,ID_Mena_Cizi FROM DOKLADY with (nolock) WHERE ID=" & iIDDoklad, Core.NETCore.Database.Connection)
                dr = command.ExecuteReader
                If dr.Read Then
                    ' Appending an empty string turns a DBNull into "" before cSysnum converts it.
                    nmKurzPuvodni.Value = Core.NETCore.Database.cSysnum(dr("Kurz") & "")
                    nmKurzNovy.Value = Core.NETCore.Database.cSysnum(dr("Kurz") & "")
                    ' Preselects the document's current ID_Mena_Cizi in CboMena. Val gives 0 when
                    ' that column is empty.
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 1, CInt(Val(dr("ID_Mena_Cizi") & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                End If
                ' On success this closes the reader and command. If an exception is thrown, the
                ' Finally block still closes a reader left open.
                Core.NETCore.Database.Close(dr, command)


            Catch ex As Exception
                ' The error is only reported, so the dialog still opens, possibly with empty
                ' values.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex,System.Reflection.MethodInfo.GetCurrentMethod)
            Finally
                If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            End Try
    End Sub

    ''' <summary>
    ''' If prepocetpolozek returns False, because no item row changed or an error was handled there,
    ''' the header is left untouched and neither result message is shown.
    ''' </summary>
    Private Sub Ulozit()
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
            Application.DoEvents()
            Dim command As New SqlClient.SqlCommand
            command.Connection = Core.NETCore.Database.Connection
            ' CommandTimeout is measured in seconds.
            command.CommandTimeout = 600000



        Try
            If prepocetpolozek() Then
                    ' Worked example: with Castka_Cizi 100 and nmKurzNovy 25, the multiplying
                    ' branch stores Castka 2500, while the dividing branch below would store 4.
                    If Not Core.Setting.SettingForMenaKurz.RateDivide Then
                        ' Domestic totals are always recomputed from the _Cizi columns, so foreign
                        ' amounts stay as they are. With no currency selected in CboMena the header
                        ' keeps its own ID_Mena_Cizi.
                        command.CommandText = "UPDATE    DOKLADY SET" & _
                                                    "								Kurz=" & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                                    "					Castka_Zaklad=Castka_Zaklad_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                                    "					Castka_DPH=Castka_DPH_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                                    "					Castka_Celkem=Castka_Celkem_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                                    "					Castka_Zaokrouhleni=Castka_Zaokrouhleni_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                                    "					Castka_Zaloha=Castka_Zaloha_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                                    "					Castka=Castka_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                                    "					ID_Mena_Cizi=" & If(CboMena.SelectedItem Is Nothing, "ID_Mena_Cizi", CboMena.SelectedItem.DataValue) & " " & _
                                                    "WHERE     ID=" & iIDDoklad
                    Else
                        ' ValidateForm has already rejected a value of zero or below, so the
                        ' divisor built here is always positive.
                        command.CommandText = "UPDATE    DOKLADY SET" & _
                                            "								Kurz=" & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                            "					Castka_Zaklad=Castka_Zaklad_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                            "					Castka_DPH=Castka_DPH_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                            "					Castka_Celkem=Castka_Celkem_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                            "					Castka_Zaokrouhleni=Castka_Zaokrouhleni_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                            "					Castka_Zaloha=Castka_Zaloha_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                            "					Castka=Castka_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & ", " & _
                                            "					ID_Mena_Cizi=" & If(CboMena.SelectedItem Is Nothing, "ID_Mena_Cizi", CboMena.SelectedItem.DataValue) & " " & _
                                            "WHERE     ID=" & iIDDoklad
                    End If
                    ' A count above zero means the DOKLADY row with iIDDoklad exists and was
                    ' rewritten, which leads to message 931. Otherwise message 932 is shown.
                    If command.ExecuteNonQuery > 0 Then

					    ' Purchase prices are refreshed only when the box is checked and only
					    ' after the header update succeeded, so they are based on the recomputed
					    ' item prices.
					    If (chkUpdatePrice.Checked) Then
						    Core.NETCore.Ceny.Nakupni.Produktove.AktualizovatNC(iIDDoklad, iTypZobrazeni,   Core.Shared.NETCore.Ceny.Enums.UpdatePriceCondition.Produktove)
					    End If
					    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(931), MsgBoxStyle.Information, Nothing, "")
				    Else
					    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(932), MsgBoxStyle.Exclamation, Nothing, "")
				    End If
                End If

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex,System.Reflection.MethodInfo.GetCurrentMethod)
            Finally
                ' Runs even after a handled error. The cursor reset below also always runs,
                ' because the Catch handles every exception.
                Core.NETCore.Database.Close(command)
            End Try
            Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
	 ''' <summary>
	 ''' Returns True only when the batch changed at least one item row. It returns False when no
	 ''' row matched or when an error was handled. Its Finally block closes the command and resets
	 ''' both cursors.
	 ''' </summary>
	 Private Function prepocetpolozek() As Boolean

        Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
            Application.DoEvents()
            Dim command As New SqlClient.SqlCommand
            command.Connection = Core.NETCore.Database.Connection
            command.CommandTimeout = 600000


        Try
            ' BEGIN TRAN and COMMIT enclose the single UPDATE in the same batch. The Doklady view
            ' filters by ID_Doklad, and any other view filters by ID_DodaciList.
            If Not  Core.Setting.SettingForMenaKurz.RateDivide Then
                ' Cena_MJ_Nakupni and Cena_MJ_Skladova are both taken from the after-discount unit
                ' price Cena_MJ_PoSleve_Cizi. Cena_MJ_DPH is a per-unit value:
                ' Cena_Celkem_DPH_Cizi 42, Mnozstvi_Prijem 2 and rate 25 give (42 / 2) * 25 = 525.
                ' Each row's own Kurz is set to the new value as well.
                command.CommandText = "BEGIN  TRAN    " & _
                                      "UPDATE     DOKLADY_Polozky SET     " & _
                                      "   " & _
                                      "           Cena_MJ_Pult=Cena_MJ_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_MJ=Cena_MJ_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_Celkem=Cena_Celkem_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Sleva_Castka=Sleva_Castka_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_MJ_PoSleve=Cena_MJ_PoSleve_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_Celkem_PoSleve=Cena_Celkem_PoSleve_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_MJ_Nakupni=Cena_MJ_PoSleve_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_MJ_Skladova=Cena_MJ_PoSleve_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_MJ_DPH=(Cena_Celkem_DPH_Cizi / Mnozstvi_Prijem)  * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Cena_Celkem_DPH=Cena_Celkem_DPH_Cizi * " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                      "           Kurz =" & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & "  " & _
                                      "FROM       DOKLADY_Polozky " & _
                                      "WHERE      " & IIf(iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklady, " ID_Doklad=" & iIDDoklad & " ", " ID_DodaciList=" & iIDDoklad & " ") & " " & _
                                      "COMMIT "
            Else
                    ' The dividing variant uses the same columns. With the example above, (42 / 2)
                    ' / 25 = 0.84 for Cena_MJ_DPH.
                    command.CommandText = "BEGIN  TRAN    " & _
                                    "UPDATE     DOKLADY_Polozky SET     " & _
                                    "   " & _
                                    "           Cena_MJ_Pult=Cena_MJ_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_MJ=Cena_MJ_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_Celkem=Cena_Celkem_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Sleva_Castka=Sleva_Castka_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_MJ_PoSleve=Cena_MJ_PoSleve_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_Celkem_PoSleve=Cena_Celkem_PoSleve_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_MJ_Nakupni=Cena_MJ_PoSleve_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_MJ_Skladova=Cena_MJ_PoSleve_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_MJ_DPH=(Cena_Celkem_DPH_Cizi / Mnozstvi_Prijem)  / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Cena_Celkem_DPH=Cena_Celkem_DPH_Cizi / " & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " , " & _
                                    "           Kurz =" & Core.NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & "  " & _
                                    "FROM       DOKLADY_Polozky " & _
                                    "WHERE      " & IIf(iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Doklady, " ID_Doklad=" & iIDDoklad & " ", " ID_DodaciList=" & iIDDoklad & " ") & " " & _
                                    "COMMIT "
            End If
            ' The result is the number of rows the batch changed, so a filter matching no item
            ' rows gives False.
            If command.ExecuteNonQuery > 0 Then
                    Return True
                Else
                    Return False
                End If

        Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex,System.Reflection.MethodInfo.GetCurrentMethod)
                Return False
        Finally
            Core.NETCore.Database.Close(command)
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End Try
    End Function
    ''' <summary>
    ''' Saving happens in FormClosing, not here. Setting DialogResult before Close is what tells
    ''' that handler to validate and save.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' A Cancel result makes FormClosing skip both validation and saving.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Function ValidateForm() As Boolean

        ' A value of zero or below is refused with message 933. This keeps the dividing updates
        ' from using a zero divisor and the multiplying ones from zeroing every amount.
        If Me.nmKurzNovy.Value <= 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(933), MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Only an OK result saves. An invalid value sets e.Cancel, so the dialog stays open for
    ''' correction. Errors inside Ulozit are handled there and do not stop the close. Any other
    ''' result, including closing the window itself, closes without writing anything.
    ''' </summary>
    Private Sub Tools_ZmenaKurzu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Select Case DialogResult

            Case Windows.Forms.DialogResult.OK
                If ValidateForm() = True Then
                    Ulozit()

                Else
                    e.Cancel = True
                End If
            Case Else
        End Select

    End Sub

	Private Sub lblSlevaProc_Click(sender As System.Object, e As System.EventArgs) Handles lblSlevaProc.Click
		
	End Sub

End Class
