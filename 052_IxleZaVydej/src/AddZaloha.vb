' A dialog edits one existing row of DOKLADY_VAZBY_Zalohy, keyed by iID. The form only ever
' updates or deletes that row, so the row must already exist before the dialog opens. The
' constructor stores the keys and calls Nacist to fill the inputs. Picking a document in
' AX_Doklad1 copies its date, amounts, rate and currency from DOKLADY. Closing with OK runs
' ValidateForm and then Ulozit, and a failed validation keeps the dialog open. In AddNewMode, any
' other close deletes the row.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Localization

Public Class AddZaloha
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Key of the edited DOKLADY_VAZBY_Zalohy row, used by every load, update, delete and duplicate
    ''' check.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Written to ID_Doklad on save; it is never read from the database.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Handed to AX_Doklad1.IDKontakt in the constructor.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' When True, Nacist ignores the stored ID_Zaloha and resets the rate and currency, and closing
    ''' without OK deletes the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDPartner As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Me.AddNewMode = AddNewMode
        iID = ID
        iIDDoklad = IDDoklad
        iIDPartner = IDPartner
        AX_Doklad1.IDKontakt = iIDPartner

        Nacist()

        CreateControl()
        Application.DoEvents()
        Loaded = True

    End Sub

    Public Sub Nacist()

        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Database.Connection

        Try
            ' If no row matches iID, the inputs keep their designer values, but SetTlacitka still
            ' runs from Finally.
            cmd.CommandText = "SELECT * from DOKLADY_VAZBY_Zalohy WHERE ID=" & iID
            dr = cmd.ExecuteReader()
            If dr.Read Then
                If AddNewMode = True Then
                    ' Clearing the document to -1 makes SetTlacitka disable the inputs until the
                    ' user picks a document.
                    AX_Doklad1.IDDoklad = -1
                Else
                    AX_Doklad1.IDDoklad = Val(dr.Item("ID_Zaloha") & "")
                End If

                ' In this custom pattern the spaces are literal characters, and the decimal
                ' separator follows the current culture.
                nmCastka.Text = Format(Database.cSysnum(dr.Item("Castka") & ""), "# ### ##0.00")
                nmCastkaCizi.Text = Format(Database.cSysnum(dr.Item("Castka_Cizi") & ""), "# ### ##0.00")
                nmKurz.Text = Format(Database.cSysnum(dr.Item("Kurz") & ""), "#0.0000")
                DT_Od.Value = dr.Item("Datum")
                TxtPoznamka.Text = Trim(dr.Item("Poznamka") & "")
                Ciselniky.Ciselnik.FillList(19, CboMena, 2, Val(dr.Item("ID_Mena_Cizi") & ""))
                LblMena.Text = Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 2)

                If AddNewMode = True Then
                    ' The rate is reset to a literal "1,0000" with a comma decimal, and the
                    ' currency list is reselected to the main trading currency.
                    nmKurz.Text = "1,0000"
                    Ciselniky.Ciselnik.FillList(19, CboMena, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
                End If
            End If
            dr.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(dr, cmd)
            ' Runs in Finally so that input enabling matches AX_Doklad1.IDDoklad even when the
            ' read throws.
            SetTlacitka()
        End Try

    End Sub

    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            ' ID_Mena is always the main trading currency, and ID_Mena_Cizi comes from the
            ' currency combo's selected item. Errors are only passed to HandleErr and not
            ' rethrown, so the form still closes after a failed save.
            cmd.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY_VAZBY_Zalohy SET" & vbTab & vbTab & _
                            "ID_Doklad=" & iIDDoklad & ", " & _
                            vbTab & vbTab & vbTab & "ID_Zaloha=" & AX_Doklad1.IDDoklad & ", " & _
                            vbTab & vbTab & vbTab & "Castka=" & Database.cSQLnum(nmCastka.Text) & ", " & _
                            vbTab & vbTab & vbTab & "Castka_Cizi=" & Database.cSQLnum(nmCastkaCizi.Text) & ", " & _
                            vbTab & vbTab & vbTab & "Kurz=" & Database.cSQLnum(nmKurz.Text) & ", " & _
                            vbTab & vbTab & vbTab & "Datum=" & Database.cSQLDat(DT_Od.Value) & ", " & _
                            vbTab & vbTab & vbTab & "Poznamka='" & Database.CorrectSQLString(TxtPoznamka.Text, 50) & "', " & _
                            vbTab & vbTab & vbTab & "ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & ", " & _
                            vbTab & vbTab & vbTab & "ID_Mena_Cizi=" & CboMena.SelectedItem.DataValue & " " & _
                            "WHERE" & vbTab & vbTab & "ID=" & iID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub


    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a localized message and
    ''' returns False. The checks are: a document is chosen, the amount is nonzero, the date parses,
    ''' and no other row uses the same document.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If (AX_Doklad1.IDDoklad < 1) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(860))
            nmCastkaCizi.Focus()
            Return False
        End If

        If (Database.cSysnum(nmCastka.Text) = 0) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(861))
            nmCastkaCizi.Focus()
            Return False
        End If

        If (Core.DateTime.mdDateTime.IsDateTime(DT_Od.Value & "") = False) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(862))
            DT_Od.Focus()
            Return False
        End If

        ' The IDDoklad > 0 test always holds here, because the first check already rejects values
        ' below 1.
        If (AX_Doklad1.IDDoklad > 0 AndAlso MaDokladJinouVazbu()) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(863), MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Only sets the result and closes; validation and saving happen in the Closing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    ' Resetting DialogResult to None and cancelling the close keeps the dialog
                    ' open so the user can correct the input.
                    DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Case Else
                ' Covers Cancel and any other close, including the window's close button.
                If AddNewMode = True Then DeleteOnCancelNew()
        End Select

    End Sub

    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand

        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "DELETE FROM DOKLADY_VAZBY_Zalohy WHERE ID=" & iID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub


    ''' <summary>
    ''' Unlike Nacist, the values are written unformatted. If setting nmCastkaCizi or nmKurz raises
    ''' ValueChanged, Prepocet runs, and because nmKurz is set last, nmCastka ends up recomputed
    ''' rather than keeping the value loaded from DOKLADY.
    ''' </summary>
    Private Sub AX_Doklad1_SelectDoklad(ByVal ID As Integer) Handles AX_Doklad1.SelectDoklad
        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT * from DOKLADY with (nolock) where ID=" & ID
            dr = cmd.ExecuteReader()
            If dr.Read Then
                DT_Od.Value = dr.Item("Datum")
                nmCastkaCizi.Text = Database.cSysnum(dr.Item("Castka_Cizi") & "")
                nmCastka.Text = Database.cSysnum(dr.Item("Castka") & "")
                nmKurz.Text = Database.cSysnum(dr.Item("Kurz") & "")
                Ciselniky.Ciselnik.FillList(19, CboMena, 1, Val(dr.Item("ID_Mena_Cizi") & ""))
            End If
            dr.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(dr, cmd)
            SetTlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' Counts the rows other than this one that point to the same ID_Zaloha. On a query error it
    ''' returns False, which lets validation pass.
    ''' </summary>
    Private Function MaDokladJinouVazbu() As Boolean
        Dim cmd As New SqlClient.SqlCommand

        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT" & vbTab & vbTab & "count(ID) as Pocet FROM" & vbTab & vbTab & _
                            "DOKLADY_VAZBY_Zalohy with (nolock) WHERE      ID<>" & iID & _
                            " AND            ID_Zaloha=" & AX_Doklad1.IDDoklad

            ' For example, a count of 2 gives True, and an empty result gives Val("") = 0, which
            ' gives False.
            Return IIf(Val(cmd.ExecuteScalar() & "") > 0, True, False)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(cmd)
        End Try

    End Function


    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        ' Passes this row's key to the shared editing routine.
        Core.NETCore.Accounting.UI.EditPredkontace_Zaloha(iID)
    End Sub

    Private Sub nmCastkaCizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCastkaCizi.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmKurz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmKurz.ValueChanged
        Prepocet()
    End Sub

    ''' <summary>
    ''' Computes nmCastka as the foreign amount times the rate, for example 100 × 25.5 = 2550.
    ''' Exceptions are swallowed, so text that does not convert leaves nmCastka unchanged.
    ''' </summary>
    Private Sub Prepocet()
        Try
            nmCastka.Text = Database.cSysnum(nmCastkaCizi.Text) * Database.cSysnum(nmKurz.Text)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The amount, rate, currency and date inputs are editable only while a document with ID of at
    ''' least 1 is selected.
    ''' </summary>
    Private Sub SetTlacitka()

        If AX_Doklad1.IDDoklad < 1 Then
            nmCastka.Enabled = False
            nmCastkaCizi.Enabled = False
            nmKurz.Enabled = False
            CboMena.Enabled = False
            DT_Od.Enabled = False
        Else
            nmCastka.Enabled = True
            nmCastkaCizi.Enabled = True
            nmKurz.Enabled = True
            CboMena.Enabled = True
            DT_Od.Enabled = True
        End If

    End Sub

End Class
