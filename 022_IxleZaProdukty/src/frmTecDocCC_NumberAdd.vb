' Edits one row of SKLAD_Produkty_TecDocCCNumbers, chosen by ID, and links it to a group ID given
' by the caller. The constructor stores both IDs and the new-record mode, then LoadForm copies the
' row into the controls. Closing the form drives the rest. An OK result runs ValidateForm and then
' SaveForm, which reports failure only through the bSaveFailed field. Any other result in
' new-record mode calls DeleteOnCancelNew. Two editor buttons look up a TecDoc brand and write its
' name and ID back into the form.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Produkty

Public Class frmTecDocCC_NumberAdd
    Inherits Ixleza.Controls.IForm
    Implements Core.NETCore.UserInterface.IEditForm

    ''' <summary>
    ''' Every query here filters on this key. SaveForm issues only an UPDATE, so a row with this ID
    ''' must exist for a save to store anything.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' When True, SaveForm also stamps DateCreated, and closing without OK deletes the row.
    ''' </summary>
    Private iAddNewMode As Boolean = False
    ''' <summary>
    ''' SaveForm sets this and FormClosing reads it, because SaveForm swallows its own exceptions
    ''' and has no return value.
    ''' </summary>
    Private bSaveFailed As Boolean = False

    Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        iIDSkupina = IDSkupina
        iAddNewMode = AddNewMode
        ' The fields must be assigned before this call, because LoadForm reads iID and iIDSkupina.
        LoadForm()
    End Sub

    Public Sub DeleteOnCancelNew() Implements Core.NETCore.UserInterface.IEditForm.DeleteOnCancelNew
        Dim comm As New SqlCommand

        Try
            ' Errors go to ErrorHandler and are not rethrown, so a failed delete does not stop the
            ' form from closing.
            comm = New SqlCommand("DELETE SKLAD_Produkty_TecDocCCNumbers WHERE  ID=" & iID, Database.Connection)
            comm.ExecuteNonQuery()
        Catch ex As System.Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(comm)
        End Try

    End Sub

    Public Sub LoadForm() Implements Core.NETCore.UserInterface.IEditForm.LoadForm
        Dim comm As New SqlCommand
        Dim dr As SqlDataReader = Nothing

        Try
            comm = New SqlCommand("SELECT * FROM   SKLAD_Produkty_TecDocCCNumbers WHERE  ID=" & iID, Database.Connection)
            dr = comm.ExecuteReader()

            ' If no row has this ID, no control is filled. The group code and brand come from
            ' iIDSkupina rather than from the row.
            If dr.Read Then

                txtKodSkupiny.Text = Skupina.KodSkupiny(iIDSkupina)
                txtZnacka.Text = Skupina.Znacka(iIDSkupina)
                txtTecDocNumber.Text = dr("TecDocNo")
                ' Appending an empty string turns a DBNull into text, so Val gives 0 instead of
                ' throwing.
                txtTecDocBrandID.Text = Val(dr("TecDocBrandID") & "")
                txtTecDocBrand.Text = dr("TecDocBrandName")

                ' The row's IDType is passed in, with the same null-to-0 conversion.
                Catalogs.UI.FillListOfCatalogTypes(cboType, CInt(Val(dr("IDType") & "")))
            End If

        Catch ex As System.Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(dr, comm)
        End Try
    End Sub


    Public Sub SaveForm() Implements Core.NETCore.UserInterface.IEditForm.SaveForm
        Dim comm As New SqlCommand
        ' The save counts as failed until the UPDATE completes, so any exception leaves this True
        ' and FormClosing cancels the close.
        bSaveFailed = True

        Try
            comm = New SqlCommand("UPDATE SKLAD_Produkty_TecDocCCNumbers SET " & _
                                    "   ID_Skupina=" & iIDSkupina & ", " & _
                                    "       IDType=@IDType, " & _
                                    "       TecDocNo=@TecDocNo, " & _
                                    "       TecDocNo_Raw=@TecDocNo_Raw, " & _
                                    "       TecDocBrandID=@TecDocBrandID, " & _
                                    "       TecDocBrandName=@TecDocBrandName, " & _
                                    "		" & IIf(iAddNewMode, " DateCreated=GetDate() ,", "") & _
                                    " " & _
                                    "		DateUpdated=GetDate() " & _
                                    "WHERE  ID=" & iID, Database.Connection)
            comm.Parameters.AddWithValue("@IDType", Val(cboType.SelectedItem.DataValue))
            ' The typed number is stored twice: cut to its first 40 characters, and passed through
            ' UtilsString.Normalize with True and 35 for the Raw column.
            comm.Parameters.AddWithValue("@TecDocNo", Microsoft.VisualBasic.Strings.Left(txtTecDocNumber.Text, 40))
            comm.Parameters.AddWithValue("@TecDocNo_Raw", Core.Utils.UtilsString.Normalize(txtTecDocNumber.Text, True, 35))
            comm.Parameters.AddWithValue("@TecDocBrandID", Val(txtTecDocBrandID.Text))
            comm.Parameters.AddWithValue("@TecDocBrandName", txtTecDocBrand.Text)
            comm.ExecuteNonQuery()
            bSaveFailed = False
        Catch ex As System.Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(comm)
        End Try
    End Sub

    Public Function ValidateForm() As Boolean Implements Core.NETCore.UserInterface.IEditForm.ValidateForm

        ' The checks run in order and stop at the first failure, focusing the box that failed.
        If txtTecDocNumber.TextLength = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Číslo TecDoc musí být zadáno.", MsgBoxStyle.Exclamation, Nothing, "")
            txtTecDocNumber.Focus()
            Return False
        End If
        ' Val reads only the leading number, so empty or non-numeric text gives 0 and fails, while
        ' "12abc" gives 12 and passes.
        If Val(txtTecDocBrandID.Text) < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("ID výrobce v katalogu TecDoc musí být zadáno.", MsgBoxStyle.Exclamation, Nothing, "")
            txtTecDocBrandID.Focus()
            txtTecDocBrandID.SelectAll()
            Return False
        End If

        Return True
    End Function

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' This only sets the result; FormClosing validates, saves and may cancel this close.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving happens here rather than in the OK click, so every way of closing passes through one
    ''' check. An invalid OK or a failed save keeps the dialog open. Any other result, including Esc
    ''' or the title-bar close, deletes the record when it was opened as new.
    ''' </summary>
    Private Sub frmTecDocCC_NumberAdd_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                SaveForm()
                If bSaveFailed Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If iAddNewMode Then DeleteOnCancelNew()
        End If
    End Sub

    Private Sub txtTecDocBrand_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTecDocBrand.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim r As Catalogs.Tecdoc.UI.TecDocBrand
            ' A positive ID in the box fetches that brand directly, so "15" calls GetBrand(15).
            ' Otherwise GetBrand gets an empty string and LogickyVyraz.
            If Val(txtTecDocBrandID.Text) > 0 Then
                r = Catalogs.Tecdoc.UI.GetBrand(CInt(Val(txtTecDocBrandID.Text)))
            Else
                r = Catalogs.Tecdoc.UI.GetBrand("", Core.Enums.MetodaHledani.LogickyVyraz)
            End If
            ' A returned ID of -1 leaves both boxes unchanged.
            If Not r.ID = -1 Then
                txtTecDocBrand.Text = r.Name
                txtTecDocBrandID.Text = r.ID
            End If
        End If
    End Sub

    ''' <summary>
    ''' This repeats the brand-name button's lookup, so either button fills both the name and the
    ''' ID.
    ''' </summary>
    Private Sub txtTecDocBrandID_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTecDocBrandID.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim r As Catalogs.Tecdoc.UI.TecDocBrand
            If Val(txtTecDocBrandID.Text) > 0 Then
                r = Catalogs.Tecdoc.UI.GetBrand(CInt(Val(txtTecDocBrandID.Text)))
            Else
                r = Catalogs.Tecdoc.UI.GetBrand("", Core.Enums.MetodaHledani.LogickyVyraz)
            End If
            If Not r.ID = -1 Then
                txtTecDocBrand.Text = r.Name
                txtTecDocBrandID.Text = r.ID
            End If
        End If
    End Sub
End Class
