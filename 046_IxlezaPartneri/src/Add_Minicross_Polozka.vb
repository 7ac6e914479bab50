' Lets the user edit one row of SYSTEM_Kontakty_Cross, chosen by ID. The constructor stores the
' supplier id, ID and mode, then Nacist fills the controls from that row. The OK and Storno
' buttons only set DialogResult and close the form; the real work happens in FormClosing. On OK,
' ValidateForm runs first and then UlozitPolozku, and the form stays open if either fails. Any
' other result in add-new mode deletes the row, so a new row must already exist before this dialog
' opens, because saving only runs an UPDATE.
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Ixleza.Language.Translation
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Ixleza.Language
Public Class Add_Minicross_Polozka
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' When True, saving also stamps the creation date and user, and closing without OK deletes the
    ''' row.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Written to ID_Kontakt on every save, so it overwrites the stored supplier of the row.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
    Public Sub New(ID As Integer, IDDodavatel As Integer, AddNewMode As Boolean)

        ' Tento kód volá návrhář.
        InitializeComponent()
        ' Přidejte všechny potřebné inicializace po volání funkce InitializeComponent().
        iIDDodavatel = IDDodavatel
        ' ID and the mode are assigned before Nacist because its query filters on ID.
        Me.ID = ID
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub
    Private Sub Nacist()

        Dim sqlCmD As SqlClient.SqlCommand = Nothing
        Dim sqlreader As SqlClient.SqlDataReader = Nothing
        Try

            ' Only the first matching row is read; if none matches, the controls keep their
            ' designer defaults.
            sqlCmD = New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Cross where ID=" & ID, Core.NETCore.Database.Connection)
            sqlreader = sqlCmD.ExecuteReader
            If sqlreader.Read Then
                ' Appending "" turns DBNull into an empty string, so Val gives 0 for a missing
                ' product id.
                CtlProductGroup1.IDSkupina = CInt(Val(sqlreader("ID_Produkt") & ""))
                TxtCiziNazev.Text = Trim(sqlreader("Cizi_Nazev") & "")
                TxtCiziKod.Text = Trim(sqlreader("Cizi_Kod") & "")
                TxtBarCode.Text = Trim(sqlreader("BarCode") & "")
                txtZnacka.Text = Trim(sqlreader("Znacka") & "")
                txtPrefix.Text = Trim(sqlreader("Prefix") & "")
                nmBaleni.Value = Core.NETCore.Database.cSysnum(sqlreader("UnitPerPackage") & "")
                ' A package quantity read as 0 falls back to 1.0.
                If nmBaleni.Value = 0 Then nmBaleni.Value = 1.0
                ' Only a stored 1 checks the box; null or any other value leaves it unchecked.
                If Val(sqlreader("Is_True") & "") = 1 Then
                    ChkOkCon.Checked = True
                Else
                    ChkOkCon.Checked = False
                End If

                ' The creator's user id is read only when DateCreated is not null; otherwise the
                ' label shows "?".
                If Not (IsDBNull(sqlreader("DateCreated"))) Then lblVytvoreno.Text = Format(sqlreader("DateCreated"), "dd.MM.yyyy HH:mm:ss") & " (" & Core.NETCore.Users.User.JmenoUzivatele(CInt(sqlreader("IDUserCreated")), "") & ")" Else lblVytvoreno.Text = "?"
                If Not (IsDBNull(sqlreader("DateUpdated"))) Then lblZmeneno.Text = Format(sqlreader("DateUpdated"), "dd.MM.yyyy HH:mm:ss") & " (" & Core.NETCore.Users.User.JmenoUzivatele(CInt(sqlreader("IDUserUpdated")), "") & ")" Else lblZmeneno.Text = "?"

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Guarded because the command stays Nothing if building it threw.
            If sqlCmD IsNot Nothing Then Core.NETCore.Database.Close(sqlreader, sqlCmD)
        End Try
    End Sub

    Private Function UlozitPolozku() As Boolean

        Dim sqlCmD As New SqlClient.SqlCommand
        sqlCmD.Connection = Core.NETCore.Database.Connection
        Try
            ' Only the three text fields go in as parameters, and the rest are concatenated. Each
            ' SET clause ends with a comma so IS_True can close the list. For example, with
            ' AddNewMode False, user 5, the box checked and ID 7, the tail becomes "IDUserUpdated=
            ' 5,     IS_True=1 where ID = 7".
            sqlCmD.CommandText = "UPDATE SYSTEM_Kontakty_Cross SET ID_Kontakt=" & iIDDodavatel & ", " _
                & "ID_Produkt=" & CtlProductGroup1.IDSkupina & ", " _
                & "Cizi_Nazev=@CiziNazev, " _
                & "Cizi_Kod=@CiziKod, " _
                  & "Prefix=@Prefix, " _
                & "BarCode='" & Core.NETCore.Database.CorrectSQLString(TxtBarCode.Text, 50) & "', " _
                  & "Znacka='" & Core.NETCore.Database.CorrectSQLString(txtZnacka.Text, 50) & "', " _
                & "UnitPerPackage=" & Core.NETCore.Database.cSQLnum(CDbl(nmBaleni.Value)) & ", " _
                 & "DateUpdated = GetDate() , " _
                  & "IDUserUpdated= " & Core.CurrentConnection.mdCurrent.User.ID & ", " _
            & "" & IIf(AddNewMode = True, "DateCreated = GetDate(), ", "") & " " _
            & "" & IIf(AddNewMode = True, "IDUserCreated=" & Core.CurrentConnection.mdCurrent.User.ID & ",", "") & " " _
            & "IS_True=" & IIf(ChkOkCon.Checked = True, 1, 0) & " where ID = " & ID
            sqlCmD.Parameters.AddWithValue("@CiziNazev", TxtCiziNazev.Text)
            sqlCmD.Parameters.AddWithValue("@CiziKod", TxtCiziKod.Text)
            sqlCmD.Parameters.AddWithValue("@Prefix", txtPrefix.Text)

            ' Success is reported even when no row matched the ID.
            sqlCmD.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' False makes FormClosing cancel the close, so the user can retry.
            Return False
        Finally
            Core.NETCore.Database.Close(sqlCmD)
        End Try
    End Function
    Private Sub BtnOK_Click(sender As Object, e As System.EventArgs) Handles BtnOK.Click
        ' Closing raises FormClosing, which validates and saves before the form actually goes
        ' away.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(sender As Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Function ValidateForm() As Boolean

        ' The group code needs at least two non-blank characters.
        If CtlProductGroup1.GroupCode.Trim.Length < 2 Then
            UI.MsgboxTranslated("Není zadáno číslo skupiny (katalogové číslo).")
            CtlProductGroup1.Focus()
            ValidateForm = False
            Exit Function
        End If
        ' An unresolved group triggers Hledat to look it up; validation fails only if the id is
        ' still -1 afterwards.
        If CtlProductGroup1.IDSkupina = -1 Then
            If CtlProductGroup1.IDSkupina < 1 Then
                CtlProductGroup1.Hledat()
            End If
            If CtlProductGroup1.IDSkupina = -1 Then
                UI.MsgboxTranslated("Není nastaveno číslo skupiny.", MsgBoxStyle.Information)
                CtlProductGroup1.Focus()
                CtlProductGroup1.Update()
                ValidateForm = False
                Exit Function
            End If
        End If

        ValidateForm = True
    End Function
    Private Sub Add_Minicross_Polozka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Runs on every activation; when a code is prefilled for a new row, focus jumps to the
        ' product group.
        If AddNewMode = True Then
            If TxtCiziKod.Text <> "" Then CtlProductGroup1.Focus()
        End If

    End Sub
    Private Sub Add_Minicross_Polozka_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any result other than OK, including closing from the title bar, takes the else branch.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                If UlozitPolozku() = False Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode = True Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub DeleteOnCancelNew()
        ' In case dialog isn't accepted
        Dim sqlCmD As New SqlClient.SqlCommand
        sqlCmD.Connection = Core.NETCore.Database.Connection
        Try
            ' Errors are only reported, and the close still goes ahead.
            sqlCmD.CommandText = ("DELETE SYSTEM_Kontakty_Cross where ID=" & ID)
            sqlCmD.ExecuteNonQuery()


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            Core.NETCore.Database.Close(sqlCmD)
        End Try
    End Sub

End Class
