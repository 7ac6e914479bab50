' Edits one row of the UCTO_SBL_Vysledovka table in a form: the constructor stores the row ID and
' open mode, then loads that row's fields into the text boxes and the checkbox. Base-form events
' drive the rest. Validation rejects a row number already used by another record and, when the
' checkbox is set, a formula that fails verification. Saving writes the fields back to the same
' ID, and the OnDeleteNewCanceled event deletes that row. The checkbox decides whether the formula
' box and its check button are enabled, after loading and on every change.
Imports Ixleza.Controls
Imports System.Windows.Forms

Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class frmVysledovkaDefinicePolozka
    ''' <summary>
    ''' ID of the edited row, -1 until the constructor sets it; every query here filters on it.
    ''' </summary>
    Private iID As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal Mode As Ixleza.Controls.Enums.OpenModeList)
        InitializeComponent()
        Me.iID = ID
        Me.OpenMode = Mode
        ' Loading runs after InitializeComponent so the controls exist before they are filled.
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM UCTO_SBL_Vysledovka WHERE ID=" & iID
            reader = cmd.ExecuteReader
            If reader.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim.
                txtRadek.Text = Trim(reader("Radek") & "")
                txtS1.Text = Trim(reader("S_1") & "")
                txtS2.Text = Trim(reader("S_2") & "")
                txtS3.Text = Trim(reader("S_3") & "")
                txtNazev.Text = Trim(reader("Nazev") & "")
                ' Checked only when JeSoucet's numeric value is exactly 1; null or any other value
                ' leaves it unchecked.
                chkVypocet.Checked = IIf(Val(reader("JeSoucet") & "") = 1, True, False)
                txtVzorec.Text = Trim(reader("Vypocet_Alg") & "")
            End If
            reader.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(reader, cmd)
            ' Runs in Finally so the enabled state follows the checkbox even when no row was found
            ' or loading failed.
            SetTlacitka()
        End Try
    End Sub

    Private Sub frmVysledovkaDefinicePolozka_OnDeleteNewCanceled() Handles MyBase.OnDeleteNewCanceled
        Dim cmd As New SqlClient.SqlCommand

        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "DELETE	UCTO_SBL_Vysledovka WHERE ID=" & iID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub frmVysledovkaDefinicePolozka_OnSaveForm() Handles MyBase.OnSaveForm
        Dim cmd As New SqlClient.SqlCommand
        Dim sRadek As String

        cmd.Connection = Database.Connection
        Try
            ' Normalizes the row number to at least two digits, e.g. "7" becomes "07", and "abc"
            ' becomes "00" since Val returns 0; RowExist uses the same format, so the duplicate
            ' check compares the stored form.
            sRadek = Format(Val(txtRadek.Text), "#00")
            cmd.CommandText = "UPDATE		" _
            & "UCTO_SBL_Vysledovka SET		" _
            & "Radek='" & sRadek & "', " _
            & "			S_1=@S_1, " _
            & "			S_2=@S_2, " _
            & "			S_3=@S_3, " _
            & "			Nazev=@Nazev, " _
            & "			JeSoucet=" & IIf(chkVypocet.Checked, 1, 0) & ", " _
            & "			Vypocet_Alg=@Vypocet_Alg " _
            & "WHERE		ID=" & iID
            cmd.Parameters.AddWithValue("@S_1", txtS1.Text)
            cmd.Parameters.AddWithValue("@S_2", txtS2.Text)
            cmd.Parameters.AddWithValue("@S_3", txtS3.Text)
            cmd.Parameters.AddWithValue("@Nazev", txtNazev.Text)
            ' The formula is stored only when the checkbox is set; otherwise an empty string is
            ' saved.
            cmd.Parameters.AddWithValue("@Vypocet_Alg", IIf(chkVypocet.Checked, txtVzorec.Text, ""))

            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub chkVypocet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVypocet.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
        txtVzorec.Enabled = chkVypocet.Checked
        btnOverit.Enabled = chkVypocet.Checked
    End Sub

    Private Function RowExist() As Boolean
        Dim cmd As New SqlClient.SqlCommand
        Dim sRadek As String

        cmd.Connection = Database.Connection

        Try
            sRadek = Format(Val(txtRadek.Text), "#00")
            ' Counts other rows (ID differs) with the same normalized row number, so the record
            ' being edited never matches itself.
            cmd.CommandText = "SELECT count(ID) as Pocet FROM UCTO_SBL_Vysledovka WHERE ID !=" & iID & " AND Radek='" & sRadek & "' "
            Return IIf(cmd.ExecuteScalar > 0, True, False)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' On a query error the row counts as not existing, so validation goes on to the
            ' formula check.
            Return False
        Finally
            Database.Close(cmd)
        End Try
    End Function

    Private Sub frmVysledovkaDefinicePolozka_OnValidateForm(ByRef Valid As Boolean) Handles MyBase.OnValidateForm
        If RowExist() = True Then
            Ixleza.Controls.UI.MsgboxTranslated("Takový řádek již v sestavě existuje. Do sestavy nelze přidat 2x stejný řádek.", MsgBoxStyle.Exclamation, Nothing, "")
            Valid = False
            Exit Sub
        End If
        ' And does not short-circuit, so the formula is always verified, but it only blocks saving
        ' when the checkbox is set.
        If (AccountingResultEconomic.VerifyRowSummaryFunction(txtVzorec.Text) = False) And chkVypocet.Checked = True Then
            Ixleza.Controls.UI.MsgboxTranslated("Funkce pro výpočet obsahuje chybu.", MsgBoxStyle.Exclamation, Nothing, "")
            Valid = False
            Exit Sub
        End If
        ' Reached only when both checks pass.
        Valid = True
    End Sub

    Private Sub btnOverit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOverit.Click
        ' The same check validation uses, run on demand; it only reports and blocks nothing.
        If AccountingResultEconomic.VerifyRowSummaryFunction(txtVzorec.Text) = True Then
            Ixleza.Controls.UI.MsgboxTranslated("Funkce je v pořádku.", MsgBoxStyle.Information, Nothing, "")
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Funkce obsahuje chybu.", MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub
End Class
