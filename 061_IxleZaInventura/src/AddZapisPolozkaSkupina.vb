' A dialog that edits one existing INVENTURA_Zapis row for a product group. The constructor loads
' the row, and the user enters a quantity as a sum such as "2+3", which is totalled into
' nm_Mnozstvi. The OK, Retry and Cancel buttons only set DialogResult and close the form. The
' Closing handler then validates and saves on OK or Retry, and keeps the form open if either step
' fails. When AddNewMode is set, the row was created before the dialog opened, so cancelling
' deletes it.
Imports Ixleza.Controls

Public Class AddZapisPolozkaSkupina
    Private iID As Integer = -1
    Private iIDInventura As Integer = -1
    Private iIDPozice As Integer = -1
    Private AddNewMode As Boolean = False


    Public Sub New(ByVal ID As Integer, ByVal IDInventura As Integer, ByVal IDPozice As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID

        Me.AddNewMode = AddNewMode

        Me.iIDInventura = IDInventura
        Me.iIDPozice = IDPozice

        ' The warehouse is given to the product control before Nacist assigns IDSkupina, so the
        ' group is resolved within the session's warehouse.
        Me.CtlProductGroup1.IDSklad = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

        Nacist()
    End Sub

    ''' <summary>
    ''' Fills the controls from the row with ID iID; if no row matches, the controls keep their
    ''' designer defaults. Appending "" turns DBNull into an empty string before Val, Trim or
    ''' cSysnum.
    ''' </summary>
    Private Sub Nacist()
        Dim c As New SqlClient.SqlCommand
        Dim rec As SqlClient.SqlDataReader = Nothing

        c.Connection = NETCore.Database.Connection

        Try
            c.CommandText = "SELECT * from INVENTURA_Zapis where ID=" & iID
            rec = c.ExecuteReader
            If rec.Read Then
                Me.CtlProductGroup1.IDSkupina = Val(rec("ID_Produkt") & "")
                Me.nm_Mnozstvi.Value = NETCore.Database.cSysnum(rec("Mnozstvi") & "")
                Me.Nm_mnozstvi_Zapis.Text = Trim(rec("Mnozstvi_Zapis") & "")

                ' In add-new mode the stored date and user are replaced by the current time and
                ' user, and the constructor's IDPozice is kept. In edit mode iIDPozice is
                ' overwritten from the row.
                If AddNewMode Then

                    Me.LblDatum.Text = Format(Now, "dd.MM.yyyy HH:mm")
                    Me.LblUzivatel.Text = Core.CurrentConnection.mdCurrent.User.UserName

                Else
                    Me.LblDatum.Text = Trim(rec("Datum") & "")
                    Me.LblUzivatel.Text = NETCore.Users.User.JmenoUzivatele(Val(rec("ID_Uzivatel") & ""), "")

                    Me.iIDPozice = Val(rec("ID_Pozice") & "")
                End If

                Me.TxtPoznamka.Text = Trim(rec("Poznamka") & "")
                Me.txtSkladovaCena.Text = Trim(rec("Cena_MJ_Skladova") & "")

            End If
            rec.Close()


            ' Only supervisors can edit the stock unit price; everyone else gets a read-only box
            ' marked with the lock image.
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                txtSkladovaCena.ReadOnly = False
            Else
                txtSkladovaCena.ReadOnly = True
                txtSkladovaCena.Appearance.Image = My.Resources.Secure16
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            NETCore.Database.Close(rec, c)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of row iID and returns False only after the error handler has run.
    ''' Datum comes from the server's GetDate and ID_Uzivatel is the current user, whatever the
    ''' labels showed. ID_Podprodukt is always written as -1. Numbers go through cSysnum and then
    ''' cSQLnum into the SQL text, while the two free-text fields are passed as parameters.
    ''' </summary>
    Public Function Ulozit() As Boolean
        Dim c As New SqlClient.SqlCommand
        c.Connection = NETCore.Database.Connection

        Try
            c.CommandText = "UPDATE			INVENTURA_Zapis SET					" & _
                            "ID_Inventura=" & Me.iIDInventura & ", 						" & _
                            "ID_Produkt=" & Me.CtlProductGroup1.IDSkupina & ", 						" & _
                            "ID_Podprodukt=-1 , 						" & _
                            "Mnozstvi=" & NETCore.Database.cSQLnum(NETCore.Database.cSysnum(Me.nm_Mnozstvi.Value)) & ", 						" & _
                            "Mnozstvi_Zapis=@Mnozstvi_Zapis, 						" & _
                            "ID_SkladKarta=" & NETCore.Warehouse.SkladoveKarty.Karta.GetID(Me.CtlProductGroup1.IDPodprodukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False) & ", 						" & _
                            "ID_Pozice=" & Me.iIDPozice & ", 						" & _
                            "Datum=GetDate() , 						" & _
                            "ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", 						" & _
                            "Poznamka=@Poznamka, 						" & _
                            "Cena_MJ_Skladova=" & NETCore.Database.cSQLnum(NETCore.Database.cSysnum(Me.txtSkladovaCena.Text)) & " WHERE			" & _
                            "ID=" & iID
            c.Parameters.AddWithValue("@Mnozstvi_Zapis", Trim(Me.Nm_mnozstvi_Zapis.Text))
            c.Parameters.AddWithValue("@Poznamka", Me.TxtPoznamka.Text & "")


            c.ExecuteNonQuery()
            Return True


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
            Return False
        Finally
            NETCore.Database.Close(c)
        End Try

    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Retry saves exactly as OK does; the only difference is the Retry result the caller receives.
    ''' </summary>
    Private Sub BtnOKRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOKRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the first failing rule, moves focus to the field concerned and returns False. A
    ''' quantity of 0.05 is rejected because the limit is 0.1.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If Me.CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastavena karta.", MsgBoxStyle.Information, Nothing, "")
            Me.CtlProductGroup1.Focus()
            Return False
        End If

        If Me.nm_Mnozstvi.Value < 0.1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není určeno množství.", MsgBoxStyle.Information, Nothing, "")
            Me.Nm_mnozstvi_Zapis.Focus()
            Nm_mnozstvi_Zapis.SelectAll()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Removes the row that was created for a new entry, using the ADO connection rather than the
    ''' SqlClient one used elsewhere.
    ''' </summary>
    Private Sub DeleteOnCancelNew()

        Dim rs As ADODB.Recordset = New ADODB.Recordset
        rs.Open("DELETE INVENTURA_Zapis where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, _
                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the dialog open, so a failed validation or save leaves the user's
    ''' input in place. Any result other than OK or Retry counts as a cancel.
    ''' </summary>
    Private Sub AddZapisPolozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    If Not Ulozit() Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Retry
                If ValidateForm() Then
                    If Not Ulozit() Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Focus errors during load or activation are swallowed, so the form still opens.
    ''' </summary>
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CtlProductGroup1.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            CtlProductGroup1.Focus()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Moves focus to the quantity text once a real ID (not -1) is chosen, the same way
    ''' CtlProductGroup1_onIDCahnge does.
    ''' </summary>
    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer)
        If NewID <> -1 Then
            Nm_mnozstvi_Zapis.Focus()
            Nm_mnozstvi_Zapis.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Down and Enter jump to BtnOKRetry, and Up goes back to the product control. The codes
    ''' allowed through are Keys.NumPad0 to NumPad9, Back, Delete, Left, Right, Oemcomma, OemPeriod
    ''' and the numpad Add key. Every other key is suppressed, including the top-row digits.
    ''' </summary>
    Private Sub Nm_mnozstvi_Zapis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Nm_mnozstvi_Zapis.KeyDown
        If e.KeyData = Keys.Down Then
            BtnOKRetry.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            BtnOKRetry.Focus()
        ElseIf e.KeyData = Keys.Up Then
            CtlProductGroup1.Focus()
        ElseIf _
           e.KeyCode = 96 Or _
           e.KeyCode = 97 Or _
           e.KeyCode = 98 Or _
           e.KeyCode = 99 Or _
           e.KeyCode = 100 Or _
           e.KeyCode = 101 Or _
           e.KeyCode = 102 Or _
           e.KeyCode = 103 Or _
           e.KeyCode = 104 Or _
           e.KeyCode = 105 Or _
           e.KeyCode = 8 Or _
          e.KeyCode = 46 Or _
          e.KeyCode = 37 Or e.KeyCode = 39 _
          Or e.KeyCode = 188 Or e.KeyCode = 190 _
          Or e.KeyCode = 107 Then
            e.SuppressKeyPress = False
        Else
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Totals the "+" separated parts of the text into nm_Mnozstvi, so "2+3+1" gives 6. If parsing
    ''' or assigning throws, the total falls back to 0. Empty text leaves the previous total
    ''' unchanged.
    ''' </summary>
    Private Sub Nm_mnozstvi_Zapis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nm_mnozstvi_Zapis.ValueChanged
        Try
            If Nm_mnozstvi_Zapis.Text.Length > 0 Then
                Dim pole As Array = Split(Nm_mnozstvi_Zapis.Text, "+")
                Dim souc As Double

                For i As Integer = 0 To pole.Length - 1
                    souc += NETCore.Database.cSysnum(pole(i))

                Next
                nm_Mnozstvi.Value = souc
            End If
        Catch ex As Exception
            nm_Mnozstvi.Text = 0
        End Try
    End Sub


    ''' <summary>
    ''' After a group is picked, focus goes straight to the quantity text with its contents
    ''' selected, ready for typing over.
    ''' </summary>
    Private Sub CtlProductGroup1_onIDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        If NewID <> -1 Then
            Nm_mnozstvi_Zapis.Focus()
            Nm_mnozstvi_Zapis.SelectAll()
        End If
    End Sub
End Class
