' Edits one conditional-item record of a sales action. The constructor stores the record and
' action IDs, sets the open mode, then loads the name, description, two flags and evaluation level
' from SKLAD_Produkty_Akce_SPEC. It then has the two child controls load their condition and item
' lists. Base-form events drive the rest: saving writes the header fields back by ID, validation
' requires at least one condition and one item, and cancelling a new record deletes the header and
' its rows in both child tables.
Imports Ixleza.Controls.Enums
Imports Core.NETCore.UI
Imports Core.NETCore

Public Class frmPodminenaPolozka
    ''' <summary>
    ''' Stays -1 until the constructor assigns it; every query here keys on this value.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDAkce As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal IDAkce As Integer, ByVal Mode As OpenModeList)

        InitializeComponent()

        iID = ID
        iIDAkce = IDAkce
        OpenMode = Mode
        Nacist()
    End Sub
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim myReader As sqlclient.sqlDataReader = Nothing

        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT * FROM SKLAD_Produkty_Akce_SPEC WHERE ID=" & iID
            myReader = cmd.ExecuteReader
            If myReader.Read() Then
                ' Appending "" turns a database null into an empty string before trimming.
                txtNazev.Text = Trim(myReader("Nazev") & "")
                txtPopis.Text = Trim(myReader("Popis") & "")
                ' Only a stored 1 checks the box; null (Val of "" is 0), 0 or any other number
                ' leaves it unchecked.
                chkPotvrditZakaznikem.Checked = IIf((Val(myReader("PartnerMustConfirm") & "")) = 1, True, False)
                chkHideOnEshop.Checked = IIf((Val(myReader("HideCondition") & "")) = 1, True, False)
                Marketing.UI.FillListOfEvaluation(cboConditionsLevel, CInt(Val(myReader("IDEvaluation") & "")), True)
            End If

            ' Closed here as well as in Finally, so the connection holds no open reader while the
            ' child lists load.
            myReader.Close()

            ' Children load even when no header row was found.
            CtlPPPodminky1.Nacist(iID, iIDAkce)
            CtlPPPolozky1.Nacist(iID, iIDAkce)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(myReader, cmd)

        End Try
    End Sub

    Private Sub frmPodminenaPolozka_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            ' One batch of three statements removes the header and every row in both child tables
            ' that references it through ID_Spec.
            cmd.CommandText = "DELETE		SKLAD_Produkty_Akce_SPEC WHERE ID=" & iID & _
                              " DELETE		SKLAD_Produkty_Akce_SPEC_Podminky WHERE ID_Spec=" & iID & _
                              " DELETE		SKLAD_Produkty_Akce_SPEC_Polozky WHERE ID_Spec=" & iID & " "

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

    End Sub

    Private Sub frmPodminenaPolozka_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "UPDATE		SKLAD_Produkty_Akce_SPEC SET" & _
                "				IDAkce=" & iIDAkce & ", " & _
                "					Nazev=@Nazev , " & _
                "					Popis=@Popis, " & _
                "					PartnerMustConfirm=" & IIf(chkPotvrditZakaznikem.Checked, 1, 0) & ", " & _
                "					HideCondition=" & IIf(chkHideOnEshop.Checked, 1, 0) & ", " & _
                "					IDEvaluation=@IDEvaluation " & _
                "WHERE		ID=" & iID
            ' Text is cut to 50 characters, so a 60-character name saves only its first 50.
            cmd.Parameters.AddWithValue("@Nazev", Strings.Left(txtNazev.Text, 50))
            cmd.Parameters.AddWithValue("@Popis", Strings.Left(txtPopis.Text, 50))
            cmd.Parameters.AddWithValue("@IDEvaluation", cboConditionsLevel.SelectedItem.DataValue)

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

    End Sub

    ''' <summary>
    ''' Conditions are checked first, so only one message shows; when both lists have rows, Valid
    ''' keeps its incoming value.
    ''' </summary>
    Private Sub frmPodminenaPolozka_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        'kontrola na obsah podminky se seznamu 
        If CtlPPPodminky1.Grd.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Položka nemá žádné podmínky.", MsgBoxStyle.OkOnly, Nothing, "")
            Valid = False
            Exit Sub
        ElseIf CtlPPPolozky1.Grd.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Položka nemá žádné podmíněné položky.", MsgBoxStyle.OkOnly, Nothing, "")
            Valid = False
        End If
    End Sub
End Class
