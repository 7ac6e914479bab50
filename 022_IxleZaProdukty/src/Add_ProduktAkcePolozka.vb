' Edits one row of SKLAD_Produkty_Akce_Polozky, the table row picked by the ID passed in. The
' constructor loads the row into the controls straight away. Saving happens only while the form is
' closing with an OK result: the row is validated, then overwritten with an UPDATE. If validation
' or the save fails, the close is cancelled. In add mode, closing any other way deletes the row,
' so the caller must have inserted it beforehand.
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Public Class Add_ProduktAkcePolozka
    Dim iID As Int32 = -1
    Dim iIDAkce As Int32 = -1
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' ID names the row to load, update or delete. IDAkce is written into ID_Akce on save. With
    ''' AddNewMode True, a close that is not OK removes the row.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDAkce As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        iID = ID
        iIDAkce = IDAkce
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub

    ''' <summary>
    ''' If no row matches iID, the controls keep their defaults. Each field is joined with an empty
    ''' string, so a DBNull becomes text before Val, Trim or cSysnum runs on it. For example, a null
    ''' Closed gives Val("") = 0, which shows the row as still valid.
    ''' </summary>
    Public Sub Nacist()
        Dim rdr As SqlDataReader = Nothing
        Try
            lblClosedInfo.Text = ""
            lblMena1.Text = WorldRegions.Currency.Currency.Zkratka
            Dim cmd As New SqlCommand("SELECT * from SKLAD_Produkty_Akce_Polozky WHERE ID=" & iID, Connection)
            rdr = cmd.ExecuteReader()
            If rdr.Read Then
                Me.CtlProductGroup1.IDSkupina = Val(rdr.Item("ID_Produkt") & "")
                Me.TxtPopis.Text = Trim(rdr.Item("Poznamka") & "")
                nm_PevnaCena.Value = Core.NETCore.Database.cSysnum(rdr.Item("Cena") & "")
                If Val(rdr.Item("Closed") & "") = 1 Then
                    lblClosedInfo.Text = "Položka byla ukončena: " & Format(rdr.Item("ClosedDate") & "", "") & " "
                Else
                    lblClosedInfo.Text = "Položka je platná."
                End If
            End If
            Database.Close(rdr, cmd)
            SetTlacitka()
        Catch ex As Exception
            ' The reader is closed here because the Database.Close call in the Try block is
            ' skipped when an exception is thrown.
            If rdr IsNot Nothing AndAlso Not rdr.IsClosed Then rdr.Close()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Ulozit()
        Try
            ' ID_Typ and Sleva are always reset to 0. Only the product, note, price and action
            ' come from the form.
            Dim cmd As New SqlCommand("UPDATE " & _
                                        "    SKLAD_Produkty_Akce_Polozky " & _
                                        "SET " & _
                                        "       ID_Produkt=" & CtlProductGroup1.IDSkupina & "," & _
                                        "            Poznamka=@Poznamka," & _
                                        "            ID_Akce=" & iIDAkce & "," & _
                                        "            ID_Typ=0 ," & _
                                        "            Cena=" & cSQLnum(cSysnum(nm_PevnaCena.Value)) & "," & _
                                        "            Sleva=0.0 WHERE " & _
                                        "     ID=" & iID, Connection())
            ' The note is cut to its first 80 characters before it is bound as a parameter.
            cmd.Parameters.AddWithValue("@Poznamka", Microsoft.VisualBasic.Strings.Left(TxtPopis.Text, 80))
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' Resetting the result to None tells the Closing handler that the save failed, so the
            ' form stays open.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        End Try
    End Sub
    Private Function ValidateForm() As Boolean
        ' An IDSkupina below 1, such as the 0 produced by an empty product column, means no
        ' product was chosen.
        If CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(821), MsgBoxStyle.Information)
            CtlProductGroup1.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only sets the result. Validation and saving run in the Closing handler.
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
    ''' Validation, saving and the add-mode delete all happen here, so they apply however the form
    ''' is closed. Cancelling the close lets the user correct the input and try again.
    ''' </summary>
    Private Sub FrmPrideleni_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.None Then
                        e.Cancel = True
                    End If
                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode = True Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub
    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlCommand("DELETE FROM SKLAD_Produkty_Akce_Polozky WHERE ID=" & iID, Connection)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)
    End Sub
    ''' <summary>
    ''' Has an empty body. It is called after loading and from the option handlers below.
    ''' </summary>
    Private Sub SetTlacitka()

    End Sub
  
    Private Sub OptPevnaCena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptPevnaSleva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub
    
    Private Sub OptSlevaNavic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub Add_ProduktAkcePolozka_Fill_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Add_ProduktAkcePolozka_Fill_Panel.Paint

    End Sub
End Class
