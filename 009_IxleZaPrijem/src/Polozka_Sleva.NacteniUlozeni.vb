' Edits one row of DOKLADY_Polozky identified by iID: a service name, quantity, unit, foreign and
' domestic prices, a percentage discount, VAT and a note. Nacist fills the controls from the row,
' Prepocet_Cizi derives the discounted and domestic prices from the foreign unit price, and
' Prepocet_DPH adds the gross amounts. Closing the form with OK or Retry runs ValidateForm and
' then Ulozit, and bUlozeno tells the Closing handler whether the write succeeded. Amounts are
' stored negated and read back as absolute values. Cancel in add mode deletes the row, because it
' exists in the database before the form opens.
Imports Core.CoreOld
Imports Core.Base
Imports Core.NETCore
Imports Core.NETCore.UI

Partial Public Class Polozka_Sleva
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set to False at the start of Ulozit and to True only after the UPDATE executes, so a failed
    ''' or thrown save leaves it False and the Closing handler keeps the form open.
    ''' </summary>
    Private bUlozeno As Boolean

#Region "Nacist"
    ''' <summary>
    ''' Reads the row by iID even in AddNewMode, so the row must already exist. If no row is found,
    ''' the controls are not filled, but the VAT recalculation and the rate labels after the Try
    ''' still run.
    ''' </summary>
    Private Sub Nacist()

        Const sSQL As String = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID="

        ' Nacist ciselniky
        Dim cmd_Select As New SqlClient.SqlCommand
        cmd_Select.Connection = Core.NETCore.Database.Connection

        Dim dr_Result As SqlClient.SqlDataReader = Nothing

        Try

            cmd_Select.CommandText = sSQL & iID

            dr_Result = cmd_Select.ExecuteReader

            If dr_Result.Read = True Then

                ' The service list is filled before its text is set, so the stored name shows even
                ' when it matches no list entry.
                Core.NETCore.Ciselniky.Ciselnik.FillList(201, CboSluzba, 1, -1, True, " ", enums_CntrSortType.cnts_Name, enums_CntrSortOrder.cnso_Ascending)

                CboSluzba.Text = Trim(dr_Result.Item("Cizi_Nazev") & "")

                ' Nacist Dph

                If AddNewMode Then

                    ' A new item either gets the zero VAT rate or the default product rate from
                    ' settings. The percentage for the default rate is looked up for the contact
                    ' iIDKontakt. Existing items keep their stored rate ID and percentage.
                    If iJeBezDPH Then
                        Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.NETCore.Accounting.VAT.UI.GetDPHIDByValue(0))
                        nmDPHProcenta.Value = 0.0

                    Else
                        Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)

                        nmDPHProcenta.Value = Core.NETCore.Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
                    End If


                Else
                    Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Val(dr_Result.Item("ID_DPH") & ""))

                    nmDPHProcenta.Value = Database.cSysnum(dr_Result.Item("DPHSazba") & "")

                End If

                ' Nacist Mnozstvi
                nmeMnozstvi.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Mnozstvi_Prijem") & ""))

                ' Nacist MJ
                Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, Val(dr_Result.Item("ID_MJednotka") & ""), False, " ", enums_CntrSortType.cnts_Name, enums_CntrSortOrder.cnso_Ascending)

                ' Nacist Cenik
                nm_Cena_MJ.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_MJ") & ""))
                nm_Cena_MJ_Cizi.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_MJ_Cizi") & ""))

                nm_Cena_Celkem.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_Celkem") & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_Celkem_Cizi") & ""))

                nm_Sleva_Procenta.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Sleva_Procenta") & ""))
                nm_Sleva_Castka.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Sleva_Castka") & ""))
                nm_Sleva_Castka_Cizi.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Sleva_Castka_Cizi") & ""))

                nm_Cena_MJ_PoSleve.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_MJ_PoSleve") & ""))
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_MJ_PoSleve_Cizi") & ""))
                nm_Cena_PoSleve.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_Celkem_PoSleve") & ""))
                nm_Cena_PoSleve_Cizi.Value = Math.Abs(Database.cSysnum(dr_Result.Item("Cena_Celkem_PoSleve_Cizi") & ""))


                If Val(dr_Result.Item("PrijmutoNaSklad") & "") = 1 Then

                End If

                ' The warranty end date comes from a second read of the same row, inside
                ' Set_Zaruka.
                Set_Zaruka()

                TxtPoznamka.Text = Trim(dr_Result.Item("Poznamka") & "")

                ' The business case ID is handed to the case control, which Ulozit reads back when
                ' it builds the UPDATE.
                AX_ObchodniPripad1.IDPripad = Val(dr_Result.Item("ID_Pripad") & "")

            End If


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            Database.Close(dr_Result, cmd_Select)

        End Try

        ' The gross fields are not loaded from the row, so they are always rebuilt here from the
        ' loaded net total and VAT rate. This runs even when loading failed.
        Call Prepocet_DPH()

        ' All six labels get the same text, with the rate shown to four decimal places, for
        ' example 25.5 as 25.5000.
        LblKurz_1.Text = "kurz : " & Format(iKurz, "#0.0000") & " (" & Translator.LocalizedString(1227) & ") "
        LblKurz_2.Text = LblKurz_1.Text
        LblKurz_3.Text = LblKurz_1.Text
        LblKurz_4.Text = LblKurz_1.Text
        LblKurz_5.Text = LblKurz_1.Text
        LblKurz_6.Text = LblKurz_1.Text

    End Sub
#End Region

#Region "Ulozit"

    ''' <summary>
    ''' Builds a single UPDATE for row iID from the control values and records success in bUlozeno.
    ''' The caller validates first, because an empty selection in a combo box would make the
    ''' SelectedItem accesses throw here.
    ''' </summary>
    Private Sub Ulozit()

        bUlozeno = False
        Dim cmd_Update As New SqlClient.SqlCommand
        cmd_Update.Connection = Core.NETCore.Database.Connection

        Try
            Dim sSQL As String
            sSQL = "UPDATE DOKLADY_Polozky SET "

            ' Only these two display types link the row to the parent document. For any other
            ' type, neither link column is written.
            If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijemka Then
                sSQL &= "ID_Doklad=" & iIDDoklad & ", "
            ElseIf iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.dlPrijate Then
                sSQL &= "ID_DodaciList=" & iIDDoklad & ", "
            End If

            ' The product, movement type, item type and stock flag are always written as these
            ' fixed values, whatever was stored before.
            sSQL &= "ID_Produkt=-1, "
            sSQL &= "ID_DruhPohybu=" & 1 & ", "
            sSQL &= "ID_Typ=" & 15 & ", "

            sSQL &= "PrijmoutNaSklad=0, "

            ' Quantity and all price, discount and VAT amounts are negated before writing, which
            ' is why Nacist applies Math.Abs.
            sSQL &= "Mnozstvi_Prijem=" & Database.cSQLnum(Database.cSysnum(nmeMnozstvi.Value & "") * -1) & ", "

            'MJ
            sSQL &= "ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", "

            'Nazvy (cizi a domaci)
            sSQL &= "Cizi_Nazev='" & Database.CorrectSQLString(CboSluzba.Text) & "', "
            ' The code is always cleared on save.
            sSQL &= "Cizi_Kod='', "

            'vypocet ceny na MJ, prepocet meny, sleva

            sSQL &= "Cena_MJ_Pult=0, "

            ' cena mj
            sSQL &= "Cena_MJ=" & Database.cSQLnum(nm_Cena_MJ.Value * -1) & ", "
            sSQL &= "Cena_MJ_Cizi=" & Database.cSQLnum(nm_Cena_MJ_Cizi.Value * -1) & ", "

            ' cena celkem 
            sSQL &= "Cena_Celkem=" & Database.cSQLnum(nm_Cena_Celkem.Value * -1) & ", "
            sSQL &= "Cena_Celkem_Cizi=" & Database.cSQLnum(nm_Cena_Celkem_Cizi.Value * -1) & ", "

            ' Sleva
            sSQL &= "Sleva_Procenta=" & Database.cSQLnum(nm_Sleva_Procenta.Value * -1) & ", "
            sSQL &= "Sleva_Castka=" & Database.cSQLnum(nm_Sleva_Castka.Value * -1) & ", "
            sSQL &= "Sleva_Castka_Cizi=" & Database.cSQLnum(nm_Sleva_Castka_Cizi.Value * -1) & ", "

            'cena po sleve mj
            sSQL &= "Cena_MJ_PoSleve=" & Database.cSQLnum(nm_Cena_MJ_PoSleve.Value * -1) & ", "
            sSQL &= "Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(nm_Cena_MJ_PoSleve_Cizi.Value * -1) & ", "

            'cena po sleve celkem
            sSQL &= "Cena_Celkem_PoSleve=" & Database.cSQLnum(nm_Cena_PoSleve.Value * -1) & ", "
            sSQL &= "Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(nm_Cena_PoSleve_Cizi.Value * -1) & ", "

            'Nakupni cena mj
            sSQL &= "Cena_MJ_Nakupni=" & Database.cSQLnum(nm_Cena_MJ_PoSleve.Value) & ", "

            'dph
            ' po sleve
            sSQL &= "Cena_Celkem_DPH=" & Database.cSQLnum((nm_Cena_PoSleve_SDPH.Value - nm_Cena_PoSleve.Value) * -1) & ", "
            sSQL &= "Cena_Celkem_DPH_Cizi=" & Database.cSQLnum((nm_Cena_PoSleve_SDPH_Cizi.Value - nm_Cena_PoSleve_Cizi.Value) * -1) & ", "

            'kurz menova
            sSQL &= "ID_Mena=" & iIDMenaCizi & ", "

            ' dph
            sSQL &= "ID_DPH=" & cboSazbaDPH.SelectedItem.DataValue & ", "
            sSQL &= "DPHSazba=" & Database.cSQLnum(nmDPHProcenta.Value) & ", "

            'kurz
            sSQL &= "Kurz=" & Database.cSQLnum(iKurz) & ", "

            ' pripad pridam na konec !!!

            'poznamka
            sSQL &= "Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text) & "', "

            sSQL &= "AST_Zaloha_Dodano=0, "

            ' All warranty periods are reset to zero on every save, so a later Set_Zaruka computes
            ' the server date itself.
            sSQL &= "Zaruka_Dny=0, "
            sSQL &= "Zaruka_Mesice=0, "
            sSQL &= "Zaruka_Roky=0, "

            'pripad ***************************************************************************
            sSQL &= "ID_Pripad=" & AX_ObchodniPripad1.IDPripad

            sSQL &= " WHERE ID = " & iID

            'provedeni SQL prikazu
            cmd_Update.CommandText = sSQL
            ' If this throws, the handler below runs and bUlozeno stays False.
            cmd_Update.ExecuteNonQuery()
            bUlozeno = True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            Database.Close(cmd_Update)

        End Try

    End Sub

#End Region

#Region "MJ"
    Private Sub btnCiselnikMJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click

        Dim f As New Core.Ciselniky.Ciselnik
        Dim response As structure_CntrResponse

        ' Opens the unit picker with the current unit preselected. A returned ID of -1 means
        ' nothing was chosen, and the list stays unchanged.
        response = Core.Ciselniky.Ciselnik.GetCiselnik(20, Val(cboMJednotky.SelectedItem.DataValue), Me, "")

        ' The list is refilled so that an entry added in the picker appears, and the returned ID
        ' is then selected.
        If response.cn_ID <> -1 Then Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, response.cn_ID, False, " ", enums_CntrSortType.cnts_Name, enums_CntrSortOrder.cnso_Ascending)

    End Sub

    Private Sub CboMJednotky_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        ' Pro zmenu vhodneho formatu tak, aby bylo mozne psat 
        Try
            ' Entries 4 and 5 of the selected unit record give the display format and the input
            ' mask of the quantity editor, so the quantity is entered in that unit's format.
            Dim sFomatString As String = Core.NETCore.Ciselniky.Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, 4)
            Dim sMaskInput As String = Core.NETCore.Ciselniky.Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, 5)
            nmeMnozstvi.FormatString = sFomatString
            nmeMnozstvi.MaskInput = sMaskInput
            nmeMnozstvi.Refresh()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try
    End Sub


#End Region

#Region "Zaruka"
    ''' <summary>
    ''' The warranty dialog gets the row ID through Tag and loads its own data before it is shown.
    ''' Only OK refreshes the end date shown here.
    ''' </summary>
    Private Sub btnZaruka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZaruka.Click
        Dim w As New Zaruka
        w.Tag = iID
        w.Nacist()
        Dim dr As DialogResult
        dr = w.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            Call Set_Zaruka()
        End If

    End Sub

    Private Sub Set_Zaruka()

        Dim cmd_Select As New SqlClient.SqlCommand
        cmd_Select.Connection = Core.NETCore.Database.Connection

        Dim dr_Result As SqlClient.SqlDataReader = Nothing

        Try

            ' Reads the stored warranty periods of the same row that Nacist loaded.
            cmd_Select.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=" & iID
            dr_Result = cmd_Select.ExecuteReader

            If dr_Result.Read = True Then
                Dim dDatum As DateTime
                dDatum = Core.DateTime.ServerDateTime.ServerDate
                ' The end date is the server date plus the stored years, months and days.
                ' DateSerial rolls overflowing parts forward, so month 11 plus 3 months becomes
                ' month 2 of the following year, and an excess day count moves into the next
                ' month.
                Dim D1 As Date = DateSerial(CInt(dDatum.Year + Val(dr_Result.Item("Zaruka_Roky") & "")), CInt(dDatum.Month + Val(dr_Result.Item("Zaruka_Mesice") & "")), CInt(dDatum.Day + Val(dr_Result.Item("Zaruka_Dny") & "")))
                txeZakukaDo.Text = Format(D1, "dd.MM.yyyy")
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            Database.Close(dr_Result, cmd_Select)

        End Try

    End Sub
#End Region

    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Integer)
        Try
            ' The serial-number tab caption shows the item count in parentheses. Any error, such
            ' as a missing tab key, is silently ignored.
            TbMain.Tabs.Item("VC").Text = Translator.LocalizedString(1228) & " (" & Items & ")"
        Catch
        End Try
    End Sub

    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPoznamka.ValueChanged
        ' The tab caption and colour change with the note, so a non-empty note is shown in crimson
        ' without opening the tab.
        If Trim(TxtPoznamka.Text) = "" Then
            TbPoznamka.Tabs.Item("POZ").Text = Translator.LocalizedString(1230)
            TbPoznamka.Tabs.Item("POZ").Appearance.ForeColor = System.Drawing.Color.Black
        Else
            TbPoznamka.Tabs.Item("POZ").Text = Translator.LocalizedString(1229)
            TbPoznamka.Tabs.Item("POZ").Appearance.ForeColor = System.Drawing.Color.Crimson
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order, so only the first failure is reported. Focus moves to the control
    ''' at fault, and for quantity its text is selected for retyping.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If Trim(CboSluzba.Text & "") = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1234), MsgBoxStyle.Information, Nothing, "")
            CboSluzba.Focus()
            Return False

        ElseIf nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If

        Return True

    End Function

    Private Sub DeleteOnCancelNew()

        ' Removes the row that was created before the form opened, so cancelling a new item leaves
        ' no empty row behind.
        Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")

    End Sub

    ''' <summary>
    ''' The buttons only set the result and close. Validation and saving happen in the Closing
    ''' handler, which can cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK and Retry validate and save in the same way; they differ only in the result returned to
    ''' the caller. A failed check or save sets e.Cancel, so the form stays open with the user's
    ''' input intact.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If


        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' An existing item is left untouched on cancel. Only a new item's row is deleted.
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The foreign unit price, quantity and discount percentage are the inputs. Every other foreign
    ''' amount is derived from them, and each domestic amount is derived from its foreign
    ''' counterpart through iKurz.
    ''' </summary>
    Private Sub Prepocet_Cizi()
        Try
            ' Does nothing while Loaded is False, so no recalculation runs before the form has
            ' finished loading.
            If Not Loaded Then Exit Sub

            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value

            ' Example: a quantity of 2 and a unit price of 50 give a total of 100. With a 10
            ' percent discount, the unit price after discount is 45, the total after discount is
            ' 90 and the discount amount is 10.
            nm_Cena_MJ_PoSleve_Cizi.Value = (nm_Cena_MJ_Cizi.Value) - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve_Cizi.Value = (nm_Cena_Celkem_Cizi.Value) - ((nm_Cena_Celkem_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value

            'cizi do nasi
            If Not iDivide Then
                'nasobi
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value * iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value * iKurz

                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value * iKurz

                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value * iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value * iKurz

            Else
                'deli
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value / iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value / iKurz

                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value / iKurz

                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value / iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value / iKurz
            End If

            ' Any exception stops the remaining assignments, and the empty Catch swallows it, so
            ' fields set before the error keep their new values.
            Call Prepocet_DPH()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The gross amount after discount is computed on the foreign side from the net foreign total
    ''' and the VAT percentage, using the Celkem of the result. It is then converted to domestic
    ''' with the same iKurz and iDivide rule as in Prepocet_Cizi, and Ulozit subtracts the net
    ''' totals from these gross values.
    ''' </summary>
    Private Sub Prepocet_DPH()

        'po sleve
        Dim dph As structure_DPH = NUMERIC_DPH_Vypocet(nm_Cena_PoSleve_Cizi.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH_Cizi.Value = dph.Celkem

        If Not iDivide Then
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value * iKurz
        Else
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value / iKurz
        End If

    End Sub


End Class
