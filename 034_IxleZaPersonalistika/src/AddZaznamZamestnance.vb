' Dialog for creating or editing one row of PERSONALISTIKA_VystrahyPochvaly, which holds a
' description and a type chosen from code list 36001. The constructor stores the row, employee and
' employment IDs and the mode, then Nacist fills the type combo and, when editing, the stored text
' and type. Nothing is written until the form closes: an OK close runs ValidateForm and then
' Ulozit, while any other close in add mode deletes the row. In add mode the row with iID must
' already exist, because saving issues an UPDATE against it and cancelling a DELETE.
Imports Core.CoreOld
Imports Core.CurrentConnection
Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports System.Data.SqlClient

Public Class AddZaznamZamestnance

    ''' <summary>
    ''' Key of the edited row; every query in the form filters on it. The -1 defaults are always
    ''' overwritten by the constructor.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDZamestnanec As Integer = -1
    Private iIDPomer As Integer = -1
    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' Fields are assigned before Nacist runs because Nacist reads iID and AddNewMode.
    ''' </summary>
    Public Sub New(ID As Integer, IDZamestnanec As Integer, IDPomer As Integer, AddNewMode As Boolean)

        ' Tato volání je vyžadováno návrhářem.
        InitializeComponent()

        iID = ID
        iIDZamestnanec = IDZamestnanec
        iIDPomer = IDPomer
        Me.AddNewMode = AddNewMode

        ' Přidejte veškerý kód inicializace za volání InitializeComponent().
        Nacist()

    End Sub

    Private Sub Nacist()

        If AddNewMode = False Then

            Dim cmdLoadText As SqlCommand = New SqlCommand("SELECT ID_Typ,Popis FROM PERSONALISTIKA_VystrahyPochvaly WHERE ID=" & iID, Database.Connection)
            Dim rdrLoadText As SqlDataReader = cmdLoadText.ExecuteReader()
            ' If no row matches iID, the text box stays empty and the combo is not filled at all.
            If rdrLoadText.Read() Then

                ' Appending an empty string turns a DBNull column into "", so Trim and Val receive
                ' text; a null ID_Typ becomes 0 through Val.
                txtZaznam.Text = Trim(rdrLoadText("Popis") & "")

                Ciselnik.FillList(36001, cboTypZaznamu, 1, Val(rdrLoadText("ID_Typ") & ""), True, "<zvolte typ záznamu>")

            End If

            Database.Close(rdrLoadText, cmdLoadText)

        Else

            ' A new record has no stored type, so -1 is passed as the preselected value.
            Ciselnik.FillList(36001, cboTypZaznamu, 1, -1, True, "<zvolte typ záznamu>")

        End If

    End Sub

    Private Sub Ulozit()

        Select Case AddNewMode

            ' Edit mode writes only the description and type; employee, employment and author stay
            ' as stored.
            Case False

                Dim cmdInsertNewPayZpusobPlatby As SqlCommand = New SqlCommand("UPDATE PERSONALISTIKA_VystrahyPochvaly SET Popis=@Popis, " & _
                                                                               "ID_Typ=" & cboTypZaznamu.SelectedItem.DataValue & " WHERE ID=" & iID, _
                                                                               Database.Connection)
                cmdInsertNewPayZpusobPlatby.Parameters.AddWithValue("@Popis", txtZaznam.Text)
                cmdInsertNewPayZpusobPlatby.ExecuteNonQuery()

                Database.Close(cmdInsertNewPayZpusobPlatby)

            Case True

                ' Add mode also stamps the employee, the employment and the current user as
                ' ID_Zavedl onto the pre-created row.
                Dim cmdInsertNewPayZpusobPlatby As SqlCommand = New SqlCommand("UPDATE PERSONALISTIKA_VystrahyPochvaly SET Popis=@Popis, " & _
                                                                               "ID_Typ=" & cboTypZaznamu.SelectedItem.DataValue & ", " & _
                                                                               "ID_Zamestnanec=" & iIDZamestnanec & ", " & _
                                                                               "ID_Pomer=" & iIDPomer & ", " & _
                                                                               "ID_Zavedl=" & mdCurrent.User.ID & " WHERE ID=" & iID, _
                                                                               Database.Connection)
                cmdInsertNewPayZpusobPlatby.Parameters.AddWithValue("@Popis", txtZaznam.Text)
                cmdInsertNewPayZpusobPlatby.ExecuteNonQuery()

                Database.Close(cmdInsertNewPayZpusobPlatby)

        End Select

    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' Saving and discarding both happen here, so the outcome depends only on DialogResult at close
    ''' time.
    ''' </summary>
    Private Sub AddZaznamZamestnance_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Select Case Me.DialogResult

            Case DialogResult.OK

                If ValidateForm() Then

                    Ulozit()

                Else

                    ' Cancelling the close keeps the dialog open when validation fails.
                    e.Cancel = True

                End If

            ' Any result other than OK, Cancel included, removes the pre-created row in add mode
            ' so no empty record is left behind.
            Case Else

                If AddNewMode Then

                    DeleteOnCancelNew()

                End If

        End Select

    End Sub

    Private Function ValidateForm() As Boolean

        ' Returns True unconditionally, so every OK close reaches Ulozit.
        Return True

    End Function

    Private Sub DeleteOnCancelNew()

        Dim cmdInsertNewPayZpusobPlatby As SqlCommand = New SqlCommand("DELETE PERSONALISTIKA_VystrahyPochvaly WHERE ID=" & iID, Database.Connection)
        cmdInsertNewPayZpusobPlatby.ExecuteNonQuery()

        Database.Close(cmdInsertNewPayZpusobPlatby)

    End Sub

    Private Sub btnCisTypy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCisTypy.Click

        Dim cnResp As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(36001, CInt(cboTypZaznamu.SelectedItem.DataValue), Me, "")

        ' A cn_ID of -1 leaves the combo untouched; otherwise the list is reloaded with the
        ' returned item selected, which also picks up changes made in the code list editor.
        If cnResp.cn_ID <> -1 Then

            Ciselnik.FillList(36001, cboTypZaznamu, 1, cnResp.cn_ID, True, "<zvolte typ záznamu>")

        End If

    End Sub

End Class
