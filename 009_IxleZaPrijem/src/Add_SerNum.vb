' Edits the serial number stored in one DOKLADY_Polozky_Sernum row, identified by the ID passed to
' the constructor. The constructor loads the row's Cislo value into TxtNazev. The buttons only set
' DialogResult and close the form. FormClosing then acts on that result: OK saves, Retry saves and
' opens a fresh dialog for the next serial number, and any other result in add mode deletes the
' row. The bSaveFailed flag carries the save outcome from Ulozit back to FormClosing, so a failed
' save keeps the form open.
Imports System.Data.SqlClient

Public Class Add_SerNum

    ''' <summary>
    ''' When True, the row for iID counts as created for this dialog, so closing without OK or Retry
    ''' deletes it.
    ''' </summary>
    Private AddNewMode As Boolean = False

    Private iIDPolozka As Integer = -1
    Private iIDProdukt As Integer = -1
    Private iIDSkupina As Integer = -1
    Private iIDDoklad As Integer = -1

    ''' <summary>
    ''' Primary key of the row this dialog reads and updates; the other IDs are written onto that
    ''' row on save.
    ''' </summary>
    Private iID As Integer = -1

    Private bSaveFailed As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDPolozka As Integer, ByVal IDProdukt As Integer, ByVal IDSkupina As Integer, ByVal IDDoklad As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.AddNewMode = AddNewMode

        iIDPolozka = IDPolozka
        iIDProdukt = IDProdukt
        iIDSkupina = IDSkupina
        iIDDoklad = IDDoklad

        iID = ID

        Nacist()

    End Sub


    ''' <summary>
    ''' Leaves TxtNazev unchanged when no row matches iID; appending "" turns a DBNull Cislo into an
    ''' empty string before Trim.
    ''' </summary>
    Private Sub Nacist()

        Dim objCommand As New SqlCommand
        Dim objDr As SqlDataReader = Nothing

        objCommand.Connection = CORE.NETCore.Database.Connection

        Try

            objCommand.CommandText = "SELECT * from DOKLADY_Polozky_Sernum WITH (NOLOCK) WHERE ID=" & iID
            objDr = objCommand.ExecuteReader

            If objDr.Read Then
                TxtNazev.Text = Trim(objDr("Cislo") & "")
            End If

            objDr.Close()

        Catch ex As Exception

            CORE.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)


        Finally

            CORE.NETCore.Database.Close(objDr, objCommand)

        End Try

    End Sub

    ''' <summary>
    ''' Uses UPDATE only, so it changes nothing unless a row with iID already exists.
    ''' </summary>
    Private Sub Ulozit()

        Dim objCommand As New SqlCommand

        ' Reset first so a failure from an earlier attempt does not block a later successful
        ' close.
        bSaveFailed = False

        objCommand.Connection = CORE.NETCore.Database.Connection

        Try

            ' The warehouse card ID is looked up for this product and the current session's
            ' warehouse, then placed into the statement.
            objCommand.CommandText = "UPDATE DOKLADY_Polozky_Sernum SET Cislo=@Cislo, ID_Doklad_In=" & iIDDoklad & ", ID_Polozka_In=" & iIDPolozka & ", ID_Produkt=" & iIDProdukt & ", ID_Skupina=" & iIDSkupina & ", " & _
                                     "ID_SkladKarta=" & CORE.NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, CORE.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True) & " WHERE ID = " & iID
            objCommand.Parameters.AddWithValue("@Cislo", Trim(TxtNazev.Text))

            objCommand.ExecuteNonQuery()


        Catch ex As Exception

            CORE.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            bSaveFailed = True

        Finally

            CORE.NETCore.Database.Close(objCommand)

        End Try


    End Sub

    ''' <summary>
    ''' Saving and deleting happen in FormClosing based on the DialogResult set here.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        DialogResult = System.Windows.Forms.DialogResult.OK

        Close()

    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click

        DialogResult = System.Windows.Forms.DialogResult.Retry

        Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        DialogResult = System.Windows.Forms.DialogResult.Cancel

        Close()

    End Sub

    ''' <summary>
    ''' Focus is requested on both Load and Activated so the text box gets the cursor, and any
    ''' exception from Focus is discarded.
    ''' </summary>
    Private Sub On_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Try

            TxtNazev.Focus()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Add_SerNum_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Select Case DialogResult

            Case DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    If bSaveFailed Then e.Cancel = True
                Else
                    e.Cancel = True
                End If

            Case DialogResult.Retry
                If ValidateForm() Then
                    Ulozit()
                    If bSaveFailed Then
                        e.Cancel = True
                        Return
                    End If

                    ' Opens a new add-mode dialog with a fresh ID for the same item, product,
                    ' group and document, so serial numbers can be entered one after another. This
                    ' form stays open beneath it until that chain of dialogs ends.
                    Using frmNext As New Add_SerNum(CORE.NETCore.Database.NewID("DOKLADY_Polozky_Sernum"), iIDPolozka, iIDProdukt, iIDSkupina, iIDDoklad, True)

                        frmNext.ShowDialog()

                    End Using
                Else
                    e.Cancel = True
                End If

            ' Any other result, including closing from the title bar, lands here.
            Case Else
                If AddNewMode = True Then DeleteOnCancelNew()
        End Select

    End Sub

    ''' <summary>
    ''' Accepts every input, so only a failed save blocks closing with OK or Retry.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Return True

    End Function

    Private Sub DeleteOnCancelNew()

        If AddNewMode Then

            ' Removes the row for a new entry that was cancelled.
            CORE.NETCore.Database.DeleteRecord("DOKLADY_Polozky_Sernum", iID, False, "")

        End If
    End Sub

    Private Sub On_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            TxtNazev.Focus()

        Catch ex As Exception

        End Try

    End Sub

End Class
