' Loads one record of table UCTO_SBL_Rozvaha by ID into the edit fields, writes the fields back
' with an UPDATE, and deletes that record when a new one is canceled. The constructor stores the
' ID and open mode, then loads. The save, validate and cancel steps run from the base form's
' events. Validation rejects a row number already held by another record, and a formula that
' VerifyRowSummaryFunction refuses while the calculation box is checked. The formula box and its
' check button stay enabled only while that box is checked.
Option Strict Off
Option Explicit On 
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Database = Core.NETCore.Database
Imports Core.NETCore.UI


Public Class frmRozvahaDefinicePolozka

    ''' <summary>
    ''' Stays -1 until the constructor sets it, and every query here filters on it.
    ''' </summary>
    Private iID As Integer = -1

    Sub New(ByVal ID As Integer, ByVal Mode As Enums.OpenModeList)
        MyBase.New()
        Me.InitializeComponent()

        iID = ID
        Me.OpenMode = Mode

        Nacist()
    End Sub

    Private Sub Nacist()
        Dim oSQL As New System.Data.SqlClient.SqlCommand
        Dim oreader As SqlDataReader = Nothing

        oSQL.Connection = Database.Connection

        Try
            oSQL.CommandText = "SELECT * FROM UCTO_SBL_Rozvaha WHERE ID=" & iID

            oreader = oSQL.ExecuteReader

            If oreader.Read Then
                ' Appending an empty string turns a DBNull column into "", so null columns show as
                ' blank fields.
                txtRadek.Text = Trim(oreader.Item("Radek") & "")
                txtS1.Text = Trim(oreader.Item("S_1") & "")
                txtS2.Text = Trim(oreader.Item("S_2") & "")
                txtS3.Text = Trim(oreader.Item("S_3") & "")
                txtNazev.Text = Trim(oreader.Item("Nazev") & "")
                ' The box is checked only when JeSoucet is exactly 1; a null gives Val("") = 0, so
                ' unchecked.
                chkVypocet.Checked = IIf(Val(oreader.Item("JeSoucet") & "") = 1, True, False)
                txtVzorec.Text = Trim(oreader.Item("Vypocet_Alg") & "")
            End If

            oreader.Close()


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Database.Close(oreader, oSQL)
            ' Runs in Finally so the formula controls match the checkbox even when the load fails
            ' or finds no row.
            SetTlacitka()
        End Try
    End Sub

    Private Sub frmRozvahaDefinicePolozka_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim oSQL As New System.Data.SqlClient.SqlCommand

        oSQL.Connection = Database.Connection

        Try
            ' Removes the record this form was opened on.
            oSQL.CommandText = "DELETE	UCTO_SBL_Rozvaha WHERE ID=" & iID
            oSQL.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Database.Close(oSQL)
        End Try
    End Sub

    Private Sub frmRozvahaDefinicePolozka_OnSaveForm() Handles Me.OnSaveForm
        Dim oSQL As New System.Data.SqlClient.SqlCommand
        oSQL.Connection = Database.Connection

        Try
            ' Normalises the row number: Val reads the leading digits and "#000" pads to three, so
            ' "7" becomes "007", "12a" becomes "012", and text with no digits becomes "000".
            Dim sValue As String = Format(Val(txtRadek.Text), "#000")

            oSQL.CommandText = "UPDATE		UCTO_SBL_Rozvaha SET		Radek=@Radek, " & _
                    "			S_1=@S_1, " & _
                    "			S_2=@S_2, " & _
                    "			S_3=@S_3, " & _
                    "			Nazev=@Nazev, " & _
                    "			JeSoucet=" & IIf(chkVypocet.Checked, 1, 0) & ", " & _
                    "			Vypocet_Alg=@Vypocet_Alg " & _
                    "WHERE		ID=" & iID
            oSQL.Parameters.AddWithValue("@Radek", sValue)
            oSQL.Parameters.AddWithValue("@S_1", txtS1.Text)
            oSQL.Parameters.AddWithValue("@S_2", txtS2.Text)
            oSQL.Parameters.AddWithValue("@S_3", txtS3.Text)
            oSQL.Parameters.AddWithValue("@Nazev", txtNazev.Text)
            ' The formula is kept only for calculated rows; unchecking the box stores an empty
            ' string and drops any typed formula.
            oSQL.Parameters.AddWithValue("@Vypocet_Alg", IIf(chkVypocet.Checked, txtVzorec.Text, ""))
            oSQL.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Database.Close(oSQL)
        End Try
    End Sub

    Private Sub chkVypocet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVypocet.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Keeps the formula box and its check button in step with the checkbox.
    ''' </summary>
    Private Sub SetTlacitka()
        txtVzorec.Enabled = chkVypocet.Checked
        btnOverit.Enabled = chkVypocet.Checked
    End Sub

    Private Function RowExist() As Boolean
        Dim oSQL As New System.Data.SqlClient.SqlCommand
        oSQL.Connection = Database.Connection

        Try
            ' Same normalisation as the save, so the check compares the value that would be
            ' stored.
            Dim sValue As String = Format(Val(txtRadek.Text), "#000")

            ' Counts other records, excluding this ID, that already use the same row number.
            oSQL.CommandText = "SELECT count(ID) as Pocet FROM UCTO_SBL_Rozvaha WHERE ID !=" & iID & " AND Radek='" & sValue & "' "
            Return IIf(oSQL.ExecuteScalar() > 0, True, False)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            ' When the query fails, the check reports no duplicate, so it does not block
            ' validation.
            Return False
        Finally
            Database.Close(oSQL)
        End Try
    End Function

    Private Sub frmRozvahaDefinicePolozka_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If RowExist() Then
            UI.MsgboxTranslated("Takový řádek již v sestavě existuje. Do sestavy nelze přidat 2x stejný řádek.", MsgBoxStyle.Exclamation, Nothing, "")
            Valid = False
            Exit Sub
        End If

        ' And does not short-circuit, so the formula is verified even when the box is unchecked;
        ' only the checked case fails validation.
        If Not AccountingResultEconomic.VerifyRowSummaryFunction(txtVzorec.Text) And chkVypocet.Checked Then
            UI.MsgboxTranslated("Funkce pro výpočet obsahuje chybu.", MsgBoxStyle.Exclamation, Nothing, "")
            Valid = False
            Exit Sub
        End If

        ' Reached only after both checks pass.
        Valid = True
    End Sub

    Private Sub btnOverit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOverit.Click
        ' Gives the same formula check on demand, without saving.
        If AccountingResultEconomic.VerifyRowSummaryFunction(txtVzorec.Text) Then
            UI.MsgboxTranslated("Funkce je v pořádku.", MsgBoxStyle.Information, Nothing, "")
        Else
            UI.MsgboxTranslated("Funkce obsahuje chybu.", MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub
End Class
