' Saves the edited document back into its DOKLADY row (the one whose ID is iID) and keeps the
' form's totals, currency labels, caption and note tab in step with its child controls. Control
' reaches Ulozit either from the Closing handler or when the items control raises OnPrijemNaSklad.
' The Closing handler runs only after BtnOK has set DialogResult to OK, and it validates the
' fields first. The methods share the form state iID, iID_Mena, iID_Mena_Cizi and iKurz. That
' state must be set before any save or reload runs, because each SQL statement and lookup targets
' it.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.ComponentModel

Partial Public Class Doklad_Zaloha
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Builds one UPDATE that mixes concatenated values with named parameters. Any exception is
    ''' reported and rethrown, so callers can cancel closing.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmd.Connection = Database.Connection
            ' Every amount passes through Math.Abs, so a field showing -250 is stored as 250. The
            ' type, tax and kind columns are fixed at 1, 2 and 14, and both Castka_Zaloha columns
            ' are reset to 0. VariabilniSymbol goes through Val, which stops at the first
            ' non-numeric character: "123/45" gives 123, and text with no leading digits gives 0.
            cmd.CommandText = "UPDATE DOKLADY  SET Cislo_Dokladu=@Cislo_Dokladu, " _
                            & "ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", " _
                            & "Kurz=" & Database.cSQLnum(iKurz) & ", " _
                            & "ID_Mena=" & iID_Mena & ", " _
                            & "ID_Mena_Cizi=" & iID_Mena_Cizi & ", " _
                            & "ID_TypDokladu=" & 1 & ", " _
                            & "ID_TypDanovy=" & 2 & ", " _
                            & "ID_DruhDokladu=" & 14 & ", " _
                            & "Vyrizuje=@Vyrizuje, " _
                            & "Poznamka=@Poznamka, " _
                            & "Datum=" & Core.NETCore.Database.cSQLDat(DT_Vystaveni.Value) & ", " _
                            & "Datum_Splatnost=" & Core.NETCore.Database.cSQLDat(DT_Splatnost.Value) & ", " _
                            & "ID_FormaUhrady=" & CboFormaUhrady.SelectedItem.DataValue & ", " _
                            & "VariabilniSymbol=" & Val(TxtVarSymbol.Text) & ", " _
                            & "KonstantniSymbol=@KonstantniSymbol, " _
                            & "SpecifickySymbol=@SpecifickySymbol, " _
                            & "Castka_Zaklad=" & Database.cSQLnum(System.Math.Abs(nm_BezDPH.Value)) & ", " _
                            & "Castka_DPH=" & Database.cSQLnum(System.Math.Abs(nm_DPH.Value)) & ", " _
                            & "Castka_Celkem=" & Database.cSQLnum(System.Math.Abs(nm_sDPH.Value)) & ", " _
                            & "Castka_Zaokrouhleni=" & Database.cSQLnum(System.Math.Abs(nm_Zaokrouhleni.Value)) & ", " _
                            & "Castka_Zaloha=0, " _
                            & "Castka=" & Database.cSQLnum(System.Math.Abs(nm_Celkem.Value)) & ", " _
                            & "Castka_Zaklad_Cizi=" & Database.cSQLnum(System.Math.Abs(nm_BezDPH_Cizi.Value)) & ", " _
                            & "Castka_DPH_Cizi=" & Database.cSQLnum(System.Math.Abs(nm_DPH_Cizi.Value)) & ", " _
                            & "Castka_Celkem_Cizi=" & Database.cSQLnum(System.Math.Abs(nm_sDPH_Cizi.Value)) & ", " _
                            & "Castka_Zaokrouhleni_Cizi=" & Database.cSQLnum(System.Math.Abs(nm_Zaokrouhleni_Cizi.Value)) & ", " _
                            & "Castka_Zaloha_Cizi=0, " _
                            & "Castka_Cizi=" & Database.cSQLnum(System.Math.Abs(nm_Celkem_Cizi.Value)) & ", " _
                            & "UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", " _
                            & "UCT_Rok=" & nm_Rok.Value & ", " _
                            & "ID_TypZalohy=" & CboTypZalohy.SelectedItem.DataValue _
                            & " WHERE ID=" & iID
            ' Left cuts each text to 20, 50, 500, 10 or 15 characters. Shorter text passes through
            ' whole, so a 25-character document number keeps only its first 20 characters.
            cmd.Parameters.AddWithValue("@Cislo_Dokladu", Microsoft.VisualBasic.Strings.Left(TxtCisloDokladu.Text, 20))
            cmd.Parameters.AddWithValue("@Vyrizuje", Microsoft.VisualBasic.Strings.Left(CboVyrizuje.Text, 50))
            cmd.Parameters.AddWithValue("@Poznamka", Microsoft.VisualBasic.Strings.Left(TxtPoznamka.Text, 500))
            cmd.Parameters.AddWithValue("@KonstantniSymbol", Microsoft.VisualBasic.Strings.Left(CboKonstSymbol.Text, 10))
            cmd.Parameters.AddWithValue("@SpecifickySymbol", Microsoft.VisualBasic.Strings.Left(TxtSpecSymbol.Text, 15))
            ' The row count is not checked. If no row has ID iID, nothing changes and no error is
            ' raised.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' The error is reported here and rethrown, so the caller does not carry on as if
            ' the save had run.
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Throw
        Finally
            ' Runs on both the success path and the failure path, including after the rethrow.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' When the selected contact changes, the CboVyrizuje list is refilled for that contact's ID
    ''' and the caption is rebuilt. Any error is silently dropped.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        Try
            Core.NETCore.Partneri.UI.FillListOfPartnerEmployee(CboVyrizuje, IDKontakt, -1, True)
            Set_Tlacitka()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Only rebuilds the window caption from the two labels and a localized string. The check-box
    ''' and numeric handlers below rely on it for exactly that.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            Me.Text = LblInterniCislo.Text & " " & Translator.LocalizedString(1425) & " " & LblDatumZavedeni.Text
        Catch
        End Try
    End Sub
    ''' <summary>Pri zmene polozky nacte znovu pocitani DPH z historie</summary>
    Private Sub AX_Prijem_Polozky1_event_OnEdit(ByVal ItemsCount As Integer) Handles AX_Prijem_Polozky1.OnEdit
        ' With zero items the customer control shows its add and clear buttons. With one or more
        ' items both are hidden.
        Try
            If ItemsCount = 0 Then
                AX_Zakaznik1.ViewAddButton = True
                AX_Zakaznik1.ViewClearButton = True
            Else
                AX_Zakaznik1.ViewAddButton = False
                AX_Zakaznik1.ViewClearButton = False
            End If

            ' Before the form reports Loaded, only the button visibility is updated. The two
            ' reloads for iID are skipped.
            If Not Loaded Then Exit Sub
            Dph1.Nacist2(Me.iID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zaloha)
            Dph2.Nacist(Me.iID, Me.iID_Mena, Me.iID_Mena_Cizi, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zaloha)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The rounding amount is read from the stored row rather than from the form. If no row is
    ''' found, ExecuteScalar returns Nothing, and appending an empty string turns that into an empty
    ''' string. The total is the plain sum: Zaklad 100 and DPH 21 give nm_sDPH 121.
    ''' </summary>
    Private Sub Synaptic_Prijem_RozpisDPH1_event_ValueChanged(ByVal Zaklad As Double, ByVal DPH As Double)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT Castka_Zaokrouhleni from DOKLADY with (nolock) where ID=" & iID
            nm_Zaokrouhleni.Text = Database.cSysnum(cmd.ExecuteScalar & "")
            nm_BezDPH.Value = Zaklad
            nm_DPH.Value = DPH

            nm_sDPH.Value = Zaklad + DPH
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Column 2 of each Ciselnik entry fills the labels and column 1 fills the text boxes, for both
    ''' the foreign currency and our own currency. The rate is shown with four decimals, so 25.3
    ''' becomes "25.3000" and 0.5 becomes "0.5000".
    ''' </summary>
    Sub Set_Meny()
        Try
            LblMena_Cizi_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena_Cizi, 2)
            LblMena_Cizi_2.Text = LblMena_Cizi_1.Text
            LblMena_Cizi_4.Text = LblMena_Cizi_1.Text
            LblMena_Cizi_5.Text = LblMena_Cizi_1.Text
            LblMena_Cizi_7.Text = LblMena_Cizi_1.Text
            TxtMena_Cizi.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena_Cizi, 1)

            LblMena_Nase_2.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena, 2)
            LblMena_Nase_4.Text = LblMena_Nase_2.Text
            LblMena_Nase_5.Text = LblMena_Nase_2.Text
            LblMena_Nase_6.Text = LblMena_Nase_2.Text
            LblMena_Nase_1.Text = LblMena_Nase_2.Text
            TxtMena_Nase.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena, 1)

            TxtKurz.Text = Format(iKurz, "#0.0000")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills the variable symbol from the digits found in the document number.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TxtVarSymbol.Text = Core.Utils.UtilsString.ExtractNumbers(TxtCisloDokladu.Text, False)
    End Sub

    ''' <summary>
    ''' The save is triggered by the items control. The exception is rethrown so it reaches that
    ''' control rather than stopping here.
    ''' </summary>
    Private Sub AX_Prijem_Polozky1_OnPrijemNaSklad() Handles AX_Prijem_Polozky1.OnPrijemNaSklad
        Try
            Ulozit()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Whitespace-only text counts as empty. A non-empty note gives the POZ tab one localized
    ''' header in red, and an empty note gives another header in black.
    ''' </summary>
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        Try
            If (Trim(TxtPoznamka.Text) <> "") Then
                Me.UltraTabControl1.Tabs.Item("POZ").Text = Translator.LocalizedString(1426)
                Me.UltraTabControl1.Tabs.Item("POZ").Appearance.ForeColor = Color.Red
            Else
                Me.UltraTabControl1.Tabs.Item("POZ").Text = Translator.LocalizedString(1427)
                Me.UltraTabControl1.Tabs.Item("POZ").Appearance.ForeColor = Color.Black
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens Doklad_Preprava modally for the current document ID.
    ''' </summary>
    Private Sub BtnDoprava_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New Doklad_Preprava(Me.iID)
        f.ShowDialog()
    End Sub

#Region "Ceny"
    Private Sub Prepocet() Handles nm_BezDPH_Cizi.ValueChanged, nm_DPH_Cizi.ValueChanged, nm_sDPH_Cizi.ValueChanged, nm_Zaokrouhleni_Cizi.ValueChanged
    End Sub

    Private Sub nm_BezDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_BezDPH.ValueChanged
        Prepocet()
    End Sub
#End Region


    ''' <summary>
    ''' These change handlers do nothing except refresh the caption through Set_Tlacitka.
    ''' </summary>
    Private Sub ChkCiziMena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub ChkDoruceno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub ChkJednotnaZaruka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaDny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaMesice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaRoky_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Checks run in order, and the first one that fails shows its message and returns False. The
    ''' constant symbol must parse to at least 1: "0308" gives 308 and passes, while "abc" gives 0
    ''' and fails. The two date checks do not move focus.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If Trim(TxtCisloDokladu.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1430), 64, Nothing, "")
            TxtCisloDokladu.Focus()
            Return False

        End If

        If Val(CboKonstSymbol.Text) < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1431), 64, Nothing, "")
            CboKonstSymbol.Focus()
            Return False

        End If

        If DT_Vystaveni.Value Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1432), 64, Nothing, "")
            Return False
        End If
        If DT_Splatnost.Value Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1433), 64, Nothing, "")
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Only an OK result is validated and saved, and any other result closes without writing. A
    ''' failed validation, or an exception rethrown by Ulozit, cancels the close so the user keeps
    ''' the entered data.
    ''' </summary>
    Private Sub Frm_PrijatyDoklad_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Try
                    Ulozit()
                Catch
                    e.Cancel = True
                End Try
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' DialogResult is set before Close so that the Closing handler sees OK and runs the save.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closing with Cancel skips both validation and saving.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>Přenese přepočtenou částku DPH</summary>
    Private Sub Dph1_ValueChanged(ByVal Zaklad As Double, ByVal DPH As Double, ByVal Celkem As Double, ByVal ZakladCizi As Double, ByVal DPHCizi As Double, ByVal CelkemCizi As Double) Handles Dph1.ValueChanged
        nm_BezDPH.Value = Zaklad
        nm_BezDPH_Cizi.Value = ZakladCizi
        nm_DPH.Value = DPH
        nm_DPH_Cizi.Value = DPHCizi
        nm_sDPH.Value = Celkem
        nm_sDPH_Cizi.Value = CelkemCizi
    End Sub

    Private Sub nm_Zaokrouhleni_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Zaokrouhleni_Cizi.ValueChanged
        Me.Prepocet()
    End Sub
End Class
