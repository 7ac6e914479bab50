' Saves the edits of a consignment note form into its existing DOPRAVA_NakladoveListy row and
' decides what closing the form does. OK and Storno only set DialogResult and close the form. The
' Closing handler then either validates and calls Ulozit, cancelling the close if either fails,
' or, for a cancelled new record, deletes the row identified by iID. Ulozit builds one UPDATE from
' the form controls and, only in add mode, also assigns the series number and the issue date. The
' row therefore has to exist before the form opens, and iID must point at it.
Imports System
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.Utils
Imports Core.NETCore.DocumentSeries

Partial Public Class Add_NakladovyList
    Inherits Ixleza.Controls.IForm

    'Vlastnosti tridy    

    Public Function Ulozit() As Boolean

        ' Ulozit repeats the check even though the Closing handler has already run it, so callers
        ' that call Ulozit directly are checked too.
        If ValidateForm() = False Then Return False
        'Deklarace databazovych objektu  
        Dim cmd As New SqlClient.SqlCommand

        'Nastaveni databazovych objektu
        cmd.Connection = Database.Connection
        Try
            Dim sSQL As String

            'Vytvoreni jednotlivych SQL prikazu   
            'Pokud se jedná o přidání nového nákladového listu, potřebujeme vázat nákladovej list k našemu měsíčnímu číselnému řady
            sSQL = "UPDATE DOPRAVA_NakladoveListy SET "

            ' Only a new record takes a number from the document series and the server's current
            ' date. Edits leave both columns as stored, so saving again never renumbers a note.
            If AddNewMode = True Then
                sSQL &= "Ciselna_Rada='" & CorrectSQLString(Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.NakladoveListDoprava).Number, 25) & "', "
                sSQL &= "Datum_Vystaveni=getdate(), "
            End If


            sSQL &= "ID_Doklad=" & AX_Doklad1.IDDoklad & ", "

            ' Every text column is wrapped in single quotes and passed through CorrectSQLString
            ' with a column-specific number, such as 140 for names and towns and 10 for PSC. Each
            ' fragment ends with ", " because the next one is appended directly after it.
            sSQL &= "Prijemce_NazevFirmy='" & CorrectSQLString(Prijemce_Nazev.Text, 140) & "', "
            sSQL &= "Prijemce_Ulice='" & CorrectSQLString(Prijemce_Ulice.Text, 100) & "', "
            sSQL &= "Prijemce_PSC='" & CorrectSQLString(Prijemce_PSC.Text, 10) & "', "
            sSQL &= "Prijemce_Mesto='" & CorrectSQLString(Prijemce_Mesto.Text, 140) & "', "
            sSQL &= "Prijemce_Okres='" & CorrectSQLString(Prijemce_Okres.Text, 50) & "', "
            sSQL &= "Prijemce_Kraj='" & CorrectSQLString(Prijemce_Kraj.Text, 30) & "', "
            sSQL &= "Prijemce_Stat='" & CorrectSQLString(Prijemce_Stat.Text, 50) & "', "

            sSQL &= "Prijemce_ICO='" & CorrectSQLString(Prijemce_IC.Text, 20) & "', "
            sSQL &= "Prijemce_DIC='" & CorrectSQLString(Prijemce_DIC.Text, 20) & "', "

            sSQL &= "Prijemce_Telefon='" & CorrectSQLString(Prijemce_Telefon.Text, 30) & "',  "
            sSQL &= "Prijemce_Fax='" & CorrectSQLString(Prijemce_Fax.Text, 30) & "', "
            sSQL &= "Prijemce_Mobil='" & CorrectSQLString(Prijemce_Mobil.Text, 30) & "', "
            sSQL &= "Prijemce_Email='" & CorrectSQLString(Prijemce_Email.Text, 60) & "', "


            sSQL &= "Odesilatel_NazevFirmy='" & CorrectSQLString(Odesilatel_NazevFirmy.Text, 140) & "', "
            sSQL &= "Odesilatel_Ulice='" & CorrectSQLString(Odesilatel_Ulice.Text, 100) & "', "
            sSQL &= "Odesilatel_PSC='" & CorrectSQLString(Odesilatel_PSC.Text, 10) & "', "
            sSQL &= "Odesilatel_Mesto='" & CorrectSQLString(Odesilatel_Mesto.Text, 140) & "', "
            sSQL &= "Odesilatel_Okres='" & CorrectSQLString(Odesilatel_Okres.Text, 50) & "', "
            sSQL &= "Odesilatel_Stat='" & CorrectSQLString(Odesilatel_Stat.Text, 30) & "', "
            sSQL &= "Odesilatel_ICO='" & CorrectSQLString(Odesilatel_IC.Text, 20) & "', "
            sSQL &= "Odesilatel_DIC='" & CorrectSQLString(Odesilatel_DIC.Text, 20) & "', "


            sSQL &= "Odesilatel_Telefon='" & CorrectSQLString(Odesilatel_Telefon.Text, 30) & "', "
            sSQL &= "Odesilatel_Fax='" & CorrectSQLString(Odesilatel_Fax.Text, 30) & "', "
            sSQL &= "Odesilatel_Mobil='" & CorrectSQLString(Odesilatel_Mobil.Text, 30) & "', "
            sSQL &= "Odesilatel_Email='" & CorrectSQLString(Odesilatel_Email.Text, 60) & "', "

            'Zbozi
            sSQL &= "EAN_Static='" & CorrectSQLString(Zasilka_EANStatic.Text, 30) & "', "
            sSQL &= "EAN_Dynamic='" & CorrectSQLString(Zasilka_EANDynamic.Text, 35) & "', "
            sSQL &= "Stanice_Urceni='" & CorrectSQLString(Zasilka_StaniceUrceni.Text, 50) & "', "
            sSQL &= "Podaci_Posta='" & CorrectSQLString(Zasilka_PodaciPosta.Text, 50) & "', "
            sSQL &= "PopisObsahuZasilky='" & CorrectSQLString(Zasilka_PopisObsahu.Text, 110) & "', "
            sSQL &= "Hmotnost_Zasilky='" & CorrectSQLString(Zasilka_Hmotnost.Text, 30) & "', "
            ' Val reads only the leading digits, so "3 ks" stores 3, and empty or non-numeric text
            ' stores 0. These two columns are written without quotes.
            sSQL &= "Balik_Pocet=" & Val(Zasilka_PocetBaliku.Text) & ", "
            sSQL &= "Balik_Cislo=" & Val(Zasilka_CisloBaliku.Text) & ", "
            sSQL &= "Rozmer_X='" & CorrectSQLString(Zasilka_RozmerX.Text, 10) & "', "
            sSQL &= "Rozmer_Y='" & CorrectSQLString(Zasilka_RozmerY.Text, 10) & "', "
            sSQL &= "Rozmer_Z='" & CorrectSQLString(Zasilka_RozmerZ.Text, 10) & "', "


            'Slozenka/Dobirka
            sSQL &= "Slozenka_Variabil='" & CorrectSQLString(Hodnota_VarSymbol.Text, 30) & "', "
            sSQL &= "Slozenka_Specificky='" & CorrectSQLString(Hodnota_SpecSymbol.Text, 20) & "', "
            sSQL &= "Slozenka_Kontantni='" & CorrectSQLString(Hodnota_KonstSymbol.Text, 5) & "', "
            sSQL &= "Slozenka_Ucet='" & CorrectSQLString(Hodnota_CisloUctu.Text, 100) & "', "
            sSQL &= "Slozenka_KodBanky='" & CorrectSQLString(Hodnota_KodBanky.Text, 20) & "', "

            ' The one amount control feeds several columns: two payment amounts, the parcel price,
            ' two cash-on-delivery amounts, a numeric copy and the amount in words.
            sSQL &= "Slozenka_Castka='" & CorrectSQLString(Hodnota_Castka.Value) & "', "
            sSQL &= "Cena_Zasilky='" & CorrectSQLString(Hodnota_Castka.Value) & "', "

            sSQL &= "Dobirka_Castka='" & CorrectSQLString(Hodnota_Castka.Value) & "', "
            sSQL &= "Dobirka_Castka_Cela='" & CorrectSQLString(Hodnota_Castka.Value) & "', "
            sSQL &= "Dobirka_Castka_Hodnota=" & cSQLnum(Val(Hodnota_Castka.Value)) & ", "
            ' Dobirka_Castka_Hal is always written as '0', whatever the amount.
            sSQL &= "Dobirka_Castka_Hal='0', "
            ' If no currency is selected, SelectedItem is Nothing and reading DisplayText throws.
            ' The catch below reports the error and Ulozit returns False.
            sSQL &= "Dobirka_Castka_Mena='" & CorrectSQLString(CboMena.SelectedItem.DisplayText, 20) & "', "
            sSQL &= "Dobirka_Slovy='" & CorrectSQLString(UtilsString.NumberToWord(Hodnota_Castka.Value), 100) & "', "

            ' ValidateForm has already required a selected CboDoprava item with a non-negative
            ' DataValue.
            sSQL &= "ID_Doprava=" & Val(CboDoprava.SelectedItem.DataValue) & ", "
            ' IIf turns each check box into 1 or 0.
            sSQL &= "Dorucit_Sobota=" & IIf(chkSobotniDoprava.Checked, 1, 0) & ", "
            sSQL &= "GEIS_D12=" & IIf(chkGEIS_D12.Checked, 1, 0) & ", "
            sSQL &= "GEIS_SMSAvizo=" & IIf(chkGEIS_SMSAvizo.Checked, 1, 0) & ", "
            sSQL &= "GEIS_TelAvizo=" & IIf(chkGEIS_TelAvizo.Checked, 1, 0) & ", "

            ' This last assignment has no trailing comma and ends the statement with the WHERE
            ' clause, so iID limits the update to the row this form edits.
            sSQL &= "ID_Pripad=" & Val(AX_ObchodniPripad1.IDPripad) & " WHERE ID = " & iID

            ' Spusteni jednotlivych SQL prikazu
            cmd.CommandText = sSQL
            ' The affected row count is not checked, so the method returns True even when no row
            ' has this ID.
            cmd.ExecuteNonQuery()


            Return True

        Catch ex As Exception
            ' Errors are reported through ErrorHandler rather than rethrown, and execution then
            ' falls through to Return False.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            'Uzavreni jednotlivych databazovych objektu a uvolneni pameti
            Database.Close(cmd)

        End Try
        Return False


    End Function


    ''' <summary>
    ''' Saving happens in the Closing handler, not here. If saving fails, the close is cancelled and
    ''' the form stays open with its DialogResult already set to OK.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' A shipping method must be chosen. A negative DataValue, or any exception while reading it
    ''' (for example when no item is selected), shows the same localized message and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try

            If CboDoprava.SelectedItem.DataValue < 0 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(181), MsgBoxStyle.Information, Nothing, "")
                Return False
            Else
                Return True
            End If


        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(181), MsgBoxStyle.Information, Nothing, "")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Every close passes through here. With OK, the note must validate and save or the close is
    ''' cancelled. With any other result, including closing the window directly, a note in add mode
    ''' is deleted, so an abandoned new record leaves no row behind.
    ''' </summary>
    Private Sub Add_PrijmovyDoklad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case DialogResult.OK
                If ValidateForm() = True Then
                    If Ulozit() = False Then e.Cancel = True
                Else
                    e.Cancel = True
                End If

            Case Else
                If (AddNewMode = True) Then DeleteRecord("DOPRAVA_NakladoveListy", iID, False, "")
        End Select

    End Sub

    ''' <summary>
    ''' The Cancel result makes the Closing handler delete a new note that was never saved.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTisk.Click

        ' The print form gets the record ID through Tag and loads it with Nacist before it is
        ' shown. It is disposed once its modal dialog closes.
        Dim Tisk_NakList As New Tisk_NakList
        Tisk_NakList.Tag = iID
        Tisk_NakList.Nacist()

        Tisk_NakList.ShowDialog()
        Tisk_NakList.Dispose()


    End Sub

    Public Sub SetTlacitka()

    End Sub

    Private Sub ChkPrijmDoklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The scanner dialog starts with the current static EAN. The text box is replaced only when
    ''' the dialog returns OK, and any other result keeps the old value.
    ''' </summary>
    Private Sub btnBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarCode.Click


        Dim vBarCodeForm As New NETCore.Hardware.GUI.BarCodeReader
        vBarCodeForm.Popis = " Sejměte pomoci čtečky čárových kódů číslo nákladového listu ."
        vBarCodeForm.BarCode = Zasilka_EANStatic.Text

        vBarCodeForm.ShowDialog()

        ' pokud došlo po načtení kódu k vyplnění dialogu pak vrátime hodnotu
        If vBarCodeForm.DialogResult = Windows.Forms.DialogResult.OK Then
            Zasilka_EANStatic.Text = vBarCodeForm.BarCode
        End If

        vBarCodeForm.Close()
        vBarCodeForm = Nothing

    End Sub

End Class
