' Loads, edits and saves one record of the DOKLADY table, identified by iID, on a dialog form.
' Nacist fills the controls from the row; on closing with OK, ValidateForm and then Ulozit write
' the header and UlozitCeny writes the amounts. The bUlozitSelhalo flag carries a failed save back
' to the Closing handler and the print button, which then keep the form open. In AddNewMode,
' closing without OK deletes the draft row, and a later save also assigns the document number.
' Changes to the local-currency amounts are mirrored into the foreign ones unless the document is
' foreign.
Imports Core.IO.Files.Enums
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Strediska
Imports Core.NETCore.Users
Imports Core.NETCore.Partneri.UI
Imports Core.NETCore.Payments.Enums
Imports Core.CurrentConnection

Partial Public Class Doklad_PohledavkaMimoIS
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set to True by Ulozit or UlozitCeny when a database error occurs. It is reset only at the
    ''' start of Ulozit, so callers must check it right after calling Ulozit.
    ''' </summary>
    Private bUlozitSelhalo As Boolean = False

    ''' <summary>
    ''' Reads the row for iID into the controls. If no row matches, the controls stay unchanged, but
    ''' attachments, notes, currency labels and editability are still refreshed.
    ''' </summary>
    Private Sub Nacist()
        ' DoEvents before and after each cursor change lets the wait cursor paint before the
        ' blocking query and lets the default cursor paint afterwards.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            Dim c As New SqlClient.SqlCommand("SELECT * from DOKLADY where ID=" & iID, Core.NETCore.Database.Connection)
            dr = c.ExecuteReader
            If dr.Read Then
                ' Appending "" turns a DBNull column into an empty string, so Trim and Val never
                ' see DBNull; Val("") gives 0.
                iCisloDokladu = Trim(dr("Cislo_Dokladu") & "")
                Me.IFormMainBar1.Description = Trim(dr("Cislo_Dokladu") & "")
                Me.TextDescription = Trim(dr("Cislo_Dokladu") & "")
                txtCislo.Text = iCisloDokladu
                CtlPartner1.IDKontakt = Val(dr("ID_Kontakt") & "")
                Core.NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, Val(dr("ID_Stredisko") & ""))
                lblVystavil.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(dr("ID_Uzivatel") & ""), "")
                DT_Vystaveni.Value = dr("Datum")
                DT_Splatnost.Value = dr("Datum_Splatnost")
                DT_ZdanPlneni.Value = dr("Datum_ZdanPlneni")
                Core.Periody.UI.SeznamMesicu(CboMesic, Val(dr("UCT_Mesic") & ""), False, True)
                nm_Rok.Value = Val(dr("UCT_Rok") & "")
                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val(dr("ID_FormaUhrady") & ""), PaymentTypes.Pohledavka, -1, "")
                TxtPoznamka.Text = Trim(dr("Poznamka") & "")

                ' Local amounts are loaded before foreign ones on purpose. Each assignment fires a
                ' ValueChanged handler that may copy the local value into the matching foreign
                ' field, and the stored foreign values loaded next then overwrite that copy.
                nm_BezDPH.Value = Core.NETCore.Database.cSysnum(dr("Castka_Zaklad") & "")
                nm_DPH.Value = Core.NETCore.Database.cSysnum(dr("Castka_DPH") & "")
                nm_sDPH.Value = Core.NETCore.Database.cSysnum(dr("Castka_Celkem") & "")
                nm_Celkem.Value = Core.NETCore.Database.cSysnum(dr("Castka") & "")

                nm_BezDPH_Cizi.Value = Core.NETCore.Database.cSysnum(dr("Castka_Zaklad_Cizi") & "")
                nm_DPH_Cizi.Value = Core.NETCore.Database.cSysnum(dr("Castka_DPH_Cizi") & "")
                nm_sDPH_Cizi.Value = Core.NETCore.Database.cSysnum(dr("Castka_Celkem_Cizi") & "")
                nm_Celkem_Cizi.Value = Core.NETCore.Database.cSysnum(dr("Castka_Cizi") & "")

                nm_Kurz.Value = Core.NETCore.Database.cSysnum(dr("Kurz") & "")

                iID_Mena = Val(dr("ID_Mena") & "")
                iID_Mena_Cizi = Val(dr("ID_Mena_Cizi") & "")

                ' Je_Zahranicni_BezDPH is read only when Je_Zahranicni is 1. Otherwise both flags
                ' are False. For example, a row with Je_Zahranicni=0 and Je_Zahranicni_BezDPH=1
                ' still yields iJeBezDPH=False.
                If Val(dr("Je_Zahranicni") & "") = 1 Then
                    iJeZahranicni = True
                    If Val(dr("Je_Zahranicni_BezDPH") & "") = 1 Then
                        iJeBezDPH = True
                    Else
                        iJeBezDPH = False
                    End If
                Else
                    iJeZahranicni = False
                    iJeBezDPH = False
                End If
                chkDokladCizi.Checked = iJeZahranicni
            End If
            Core.NETCore.Database.Close(dr, c)
            Me.FilesDokumenty.Nacist(iID, AttachDocType.DOKLAD)
            Me.Doklady_Poznamky1.Nacist(iID, AttachDocType.DOKLAD)
            ' Set_Meny depends on iID_Mena and iID_Mena_Cizi, and Set_Tlacitka depends on
            ' chkDokladCizi, so both must run after the row has been read.
            Set_Meny()
            Set_Tlacitka()
        Catch ex As Exception
            ' The reader is closed here only on failure, because on success Database.Close has
            ' already released it together with the command.
            If dr IsNot Nothing Then dr.Close()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' The code after the Try block runs on both success and caught failure, so the cursor is
        ' always restored.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Writes the eight amount columns, local and foreign, in a separate UPDATE after Ulozit has
    ''' written the header. A failure sets bUlozitSelhalo but is handled here, so Ulozit continues
    ''' with ImportInfoOdberatel.
    ''' </summary>
    Private Sub UlozitCeny()
        Try
            Dim c As New SqlClient.SqlCommand("UPDATE DOKLADY SET " & _
                                              "Castka_Zaklad=" & Core.NETCore.Database.cSQLnum(nm_BezDPH.Value) & " , " & _
                                              "Castka_DPH=" & Core.NETCore.Database.cSQLnum(nm_DPH.Value) & " , " & _
                                              "Castka_Celkem=" & Core.NETCore.Database.cSQLnum(nm_sDPH.Value) & " , " & _
                                              "Castka=" & Core.NETCore.Database.cSQLnum(nm_Celkem.Value) & " , " & _
                                              "Castka_Zaklad_Cizi=" & Core.NETCore.Database.cSQLnum(nm_BezDPH_Cizi.Value) & " , " & _
                                              "Castka_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(nm_DPH_Cizi.Value) & " , " & _
                                              "Castka_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(nm_sDPH_Cizi.Value) & " , " & _
                                              "Castka_Cizi=" & Core.NETCore.Database.cSQLnum(nm_Celkem_Cizi.Value) & " " & _
                                              " WHERE " & _
                                              " ID=" & iID, Core.NETCore.Database.Connection)
            c.ExecuteNonQuery()
            Core.NETCore.Database.Close(c)
        Catch ex As Exception
            bUlozitSelhalo = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one UPDATE statement in pieces. Every piece ends with ", ", and ID_Mena_Cizi comes
    ''' last without a comma before WHERE. Any new column therefore has to be inserted before the
    ''' ID_Mena_Cizi piece.
    ''' </summary>
    Public Sub Ulozit()
        ' Clearing the flag first ensures that a failure from an earlier attempt does not block
        ' this save.
        bUlozitSelhalo = False
        Dim c As New SqlClient.SqlCommand
        c.Connection = Core.NETCore.Database.Connection
        Try
            c.CommandText = _
                            "UPDATE" & vbTab & vbTab & "DOKLADY SET" & vbTab & vbTab & _
                            "ID_Kontakt=" & CtlPartner1.IDKontakt & ", " & vbTab & vbTab & vbTab & _
                            "ID_Prijemce=" & CtlPartner1.IDKontakt & ", " & vbTab & vbTab & vbTab & _
                            "Je_Zahranicni=" & IIf(chkDokladCizi.Checked, 1, 0) & ", " & _
                            vbTab & vbTab & vbTab & "Datum=" & Core.NETCore.Database.cSQLDat(DT_Vystaveni.Value) & ", " & _
                            vbTab & vbTab & vbTab & "Datum_Splatnost=" & Core.NETCore.Database.cSQLDat(DT_Splatnost.Value) & ", " & _
                            vbTab & vbTab & vbTab & "Datum_ZdanPlneni=" & Core.NETCore.Database.cSQLDat(DT_ZdanPlneni.Value) & ", " & _
                            vbTab & vbTab & vbTab & "UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", " & _
                            vbTab & vbTab & vbTab & "UCT_Rok=" & nm_Rok.Value & ", " & _
                            vbTab & vbTab & vbTab & "ID_Stredisko=" & cboStredisko.SelectedItem.DataValue & ", " & _
                            vbTab & vbTab & vbTab & "ID_FormaUhrady=" & CboFormaUhrady.Value & ", " & _
                            vbTab & vbTab & vbTab & "Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 50) & "', " & _
                            vbTab & vbTab & vbTab & "Kurz=" & Core.NETCore.Database.cSQLnum(nm_Kurz.Value) & ", "
            Dim cis As String
            ' The number, variable symbol and local currency are written only when the document is
            ' new. Edits to an existing document leave those columns as they are.
            If AddNewMode Then
                cis = ""
                If GenerateNum Then
                    ' The number series is chosen by the partner's region. A CZ partner uses the
                    ' domestic series, and any other region uses the foreign series.
                    Select Case Core.NETCore.Partneri.Partner.Region(CtlPartner1.IDKontakt).IDRegion
                        Case Core.NETCore.WorldRegions.Region.Regions.CZ
                            cis = Core.NETCore.DocumentSeries.Series.GetFinalSeries _
                                (Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo(), Core.NETCore.DocumentSeries.Enums.DocumentType.VydanyDoklad_PohledavkaMimoIS).Number
                        Case Else
                            cis = Core.NETCore.DocumentSeries.Series.GetFinalSeries _
                                (Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo(), Core.NETCore.DocumentSeries.Enums.DocumentType.VydanyDoklad_PohledavkaMimoIS_Zahranicni).Number
                    End Select
                Else
                    ' Without automatic numbering, the number typed into txtCislo is used as it
                    ' stands.
                    cis = txtCislo.Text
                End If

                c.CommandText &= vbTab & "Cislo_Dokladu=@Cislo_Dokladu, " & _
                                    vbTab & "VariabilniSymbol='" & Core.NETCore.Database.ExtractNumber(cis, 10) & "', " & _
                                    vbTab & "ID_Mena=" & Core.NETCore.WorldRegions.Currency.Currency.ID & ", "
                ' The document number is the only value passed as a SQL parameter; all other
                ' values are concatenated into the text.
                c.Parameters.AddWithValue("@Cislo_Dokladu", cis)
            End If
            c.CommandText &= vbTab & vbTab & vbTab & "ID_Mena_Cizi=" & cboMena.SelectedItem.DataValue & " " & _
                            "WHERE" & vbTab & vbTab & "ID=" & iID
            c.ExecuteNonQuery()
            UlozitCeny()

            ' Runs only after both UPDATEs, so the customer data is imported for the partner just
            ' saved, using that partner's currency ID.
            Core.NETCore.Doklady.Vydane.Doklad.ImportInfoOdberatel(iID, CtlPartner1.IDKontakt, Core.NETCore.Partneri.Partner.Currency(CtlPartner1.IDKontakt).ID)

        Catch ex As Exception
            ' Errors are reported and not rethrown; bUlozitSelhalo tells callers the save failed.
            bUlozitSelhalo = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(c)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when txtCislo is not empty, all the listed amount fields are numeric, and
    ''' the base, gross and total amounts in both currencies are above zero. The two VAT fields only
    ''' have to be numeric, so zero VAT passes. Otherwise it shows a message and returns False; an
    ''' exception returns False without a message.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            Dim ChybaDat As Boolean = False
            If (txtCislo.Text.Length > 0) And (IsNumeric(nm_BezDPH.Value & "")) And (IsNumeric(nm_Celkem.Value & "")) And (IsNumeric(nm_DPH.Value & "")) And (IsNumeric(nm_Kurz.Value & "")) And (IsNumeric(nm_sDPH.Value & "")) And (IsNumeric(nm_BezDPH_Cizi.Value & "")) And (IsNumeric(nm_DPH_Cizi.Value & "")) And (IsNumeric(nm_sDPH_Cizi.Value & "")) AndAlso _
               (Val(nm_BezDPH.Value & "") > 0) And (Val(nm_sDPH.Value & "") > 0) And (Val(nm_Celkem.Value & "") > 0) And (Val(nm_BezDPH_Cizi.Value & "") > 0) And (Val(nm_sDPH_Cizi.Value & "") > 0) And (Val(nm_Celkem_Cizi.Value & "") > 0) Then
                ChybaDat = True
            End If
            If Not ChybaDat Then
                Ixleza.Controls.UI.MsgboxTranslated("Požadované pole pro doklad nejsou vyplněna!", MsgBoxStyle.Critical, Nothing, "")
            End If
            Return ChybaDat
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Setting DialogResult before Close is what tells the Closing handler to validate and save.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on every close. With OK, the close is cancelled if validation fails or the save sets
    ''' bUlozitSelhalo. With any other result, a draft created in AddNewMode is deleted so it does
    ''' not remain in the table.
    ''' </summary>
    Private Sub Frm_VydanyDoklad_Faktura_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If bUlozitSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then
                Core.NETCore.Doklady.Vydane.Doklad.DeleteConcept(iID)
            End If
        End If
    End Sub
    Private Sub ChkStorno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Zaplacen is always True, so the ElseIf branch runs exactly when chkDokladCizi is checked.
    ''' The foreign amount fields, exchange rate and currency combo are editable only for a foreign
    ''' document.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Dim Zaplacen As Boolean = True
        If Not chkDokladCizi.Checked Then
            nm_BezDPH_Cizi.ReadOnly = True
            nm_DPH_Cizi.ReadOnly = True
            nm_sDPH_Cizi.ReadOnly = True
            nm_Kurz.ReadOnly = True
            cboMena.ReadOnly = True

            nm_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            nm_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

        ElseIf chkDokladCizi.Checked = Zaplacen Then
            nm_BezDPH_Cizi.ReadOnly = False
            nm_DPH_Cizi.ReadOnly = False
            nm_sDPH_Cizi.ReadOnly = False
            nm_Kurz.ReadOnly = False
            cboMena.ReadOnly = False

            nm_BezDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            nm_DPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            nm_sDPH_Cizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        End If
    End Sub
    ''' <summary>
    ''' Fills the foreign-currency labels and combo from iID_Mena_Cizi and the local labels from
    ''' iID_Mena, using the value of column 2. TxtMena_Nase uses column 1. Any exception is ignored,
    ''' and labels already set keep their new text.
    ''' </summary>
    Sub Set_Meny()
        Try
            LblMena_Cizi_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena_Cizi, 2)
            LblMena_Cizi_2.Text = LblMena_Cizi_1.Text
            LblMena_Cizi_4.Text = LblMena_Cizi_1.Text
            LblMena_Cizi_7.Text = LblMena_Cizi_1.Text

            Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Ciselnik.CiselnikTabulka.Meny, cboMena, 2, iID_Mena_Cizi, False, " ", Core.CoreOld.enums_CntrSortType.Auto, Core.CoreOld.enums_CntrSortOrder.Ascending)

            LblMena_Nase_2.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena, 2)
            LblMena_Nase_5.Text = LblMena_Nase_2.Text
            LblMena_Nase_6.Text = LblMena_Nase_2.Text
            LblMena_Nase_1.Text = LblMena_Nase_2.Text

            TxtMena_Nase.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena, 1)
        Catch
        End Try
    End Sub
    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
        Core.Uhrady.Uhrada.UHRADY_Show(iID)
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' When StornoDocumentSimple returns True for this document, printing goes ahead without
        ' validating or saving.
        If Not Core.NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(iID) Then
            If AddNewMode Then
                ' A new document is saved only if the user answers Yes. Answering No, failing
                ' validation or failing the save aborts printing.
                If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1112), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    If ValidateForm() Then
                        Ulozit()
                        If bUlozitSelhalo Then Exit Sub
                        ' Clearing AddNewMode after a successful save stops a later Cancel close
                        ' from deleting the now-saved document, and stops a later save from
                        ' assigning a new number.
                        AddNewMode = False
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Else
                If ValidateForm() Then
                    Ulozit()
                    If bUlozitSelhalo Then Exit Sub
                Else
                    Exit Sub
                End If
            End If
        End If
        ' The print form is shown modeless and owned by this form, so it prints the record as last
        ' saved.
        Dim frm As New Tisk_Faktura(iID)
        frm.Show(Me)
    End Sub
    Private Sub nm_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_BezDPH.ValueChanged
        ' For a domestic document the foreign base amount mirrors the local one. Every amount
        ' change then calls Uhrada.
        If Not iJeZahranicni Then nm_BezDPH_Cizi.Value = nm_BezDPH.Value
        Uhrada()
    End Sub
    Private Sub nm_BezDPH_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_BezDPH_Cizi.ValueChanged
        Uhrada()
    End Sub
    Private Sub nm_DPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_DPH.ValueChanged
        ' Mirrors local VAT into foreign VAT for a domestic document, as the base amount handler
        ' does.
        If Not iJeZahranicni Then nm_DPH_Cizi.Value = nm_DPH.Value
        Uhrada()
    End Sub
    Private Sub nm_DPH_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_DPH_Cizi.ValueChanged
        Uhrada()
    End Sub
    Private Sub nm_sDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_sDPH.ValueChanged
        ' Mirrors the gross amount into its foreign field for a domestic document. The
        ' foreign-field handlers only call Uhrada and copy nothing back.
        If Not iJeZahranicni Then nm_sDPH_Cizi.Value = nm_sDPH.Value
        Uhrada()
    End Sub
    Private Sub nm_sDPH_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_sDPH_Cizi.ValueChanged
        Uhrada()
    End Sub
End Class
