Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports System.Windows.Forms
Imports Core.NETCore
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore.Users.UI
''' <summary>
''' Edits one row of BI_YearPlanSalesman by its ID. Saving only updates that row, and cancelling in
''' new mode deletes it, so in new mode the row must already exist before the dialog opens.
''' </summary>
Public Class AddYearPlanSalesman


    'income variables - unique ID of this year plan, information if new or editing mode
    Private iID As Integer = -1, iNewMode As Boolean = False

    ''' <summary>
    ''' Constructor for the year plan item class - parameters: unique ID and information, if its new plan or editing mode
    ''' </summary>
    ''' <param name="ID">Unique ID of this year plan item</param>
    ''' <param name="NewMode">True - if its a new plan, false - if its not a new plan</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ID As Integer, ByVal NewMode As Boolean)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.iID = ID
        Me.iNewMode = NewMode


        'setup currency description
        lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text


        ' Loading runs inside the constructor, so database errors are reported before the form is
        ' shown.
        Nacist()
    End Sub

    Private Sub Nacist()
        ' příkaz pro vykonaní databázové operace 
        Dim cm As New SqlClient.SqlCommand
        ' čtečka pro načtení výsledků databázové operace  
        Dim drData As SqlClient.SqlDataReader

        Try
            ' In new mode nothing is read from the database. The year defaults to the current
            ' year, which must fall within nmRok's 2000–2500 range, and the amount defaults to 0,
            ' which validation refuses.
            If iNewMode = False Then
                ' sql příkaz pro načtení plánu 
                cm.CommandText = "SELECT * FROM BI_YearPlanSalesman WHERE ID=@ID"
                ' If no row matches, nothing is loaded, not even the salesman list.
                cm.Parameters.AddWithValue("@ID", iID)
                ' propojení command s connection 
                cm.Connection = Database.Connection
                ' nové čtecí zařízení 
                drData = cm.ExecuteReader

                ' načtení údajů plánu 
                If drData.Read = True Then
                    'nacist Obchodniky
                    FillListOfUsers(cboObchodnik, CInt(Val(drData.Item("ID_Salesman") & "")), Core.NETCore.Users.Enums.UserTypes.Salesman, False, False, False)
                    'nacist rok
                    nmRok.Value = Val(drData.Item("Year") & "")


                    'nacist hodnotu planu
                    nmCastka.Value = Val(drData.Item("PlanValue") & "")
                    'nacist hodnotu marze
                    nmCastkaMarze.Value = Val(drData.Item("PlanProfit") & "")
                    'nacist hodnotu sluzby
                    nmObratSluzby.Value = Val(drData.Item("PlanServices") & "")

                End If

            Else
                'fill list of users
                FillListOfUsers(cboObchodnik, -1, Core.NETCore.Users.Enums.UserTypes.Salesman, False, False, False)
                'set actual year
                nmRok.Value = Now.Year
                'set default plan amount
                nmCastka.Value = 0
            End If

        Catch ex As Exception
            ' pokud došlo k chybě funkce HandleERR ošetří hlášení chyby a uloží informace o chybě
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' uzavření připojení a uvolnění zdroju nezávislě na chybě nebo bezchybovém běhu.  
            Database.Close(drData, cm)
        End Try
    End Sub

    ''' <summary>
    ''' This is only ever an UPDATE by iID. If no row has that ID, nothing is saved and no error is
    ''' raised. CreationDate and CreationIDUser are overwritten on every save with the server time
    ''' and the current user.
    ''' </summary>
    Private Sub Ulozit()
        ' příkaz knt vykonání databázové operace  
        Dim cm As New SqlClient.SqlCommand
        Try
            ' sql příkaz pro uložení plánu 
            cm.CommandText = "UPDATE" & vbTab _
                & vbTab & "BI_YearPlanSalesman SET" & vbTab _
                & vbTab & vbTab & vbTab & "Year=@Year, " & vbTab _
                & vbTab & vbTab & vbTab & vbTab & "PlanValue=@PlanValue, " & vbTab _
                & vbTab & vbTab & vbTab & vbTab & "PlanProfit=@PlanProfit, " & vbTab _
                & vbTab & vbTab & vbTab & vbTab & "PlanServices=@PlanServices, " & vbTab _
                & vbTab & vbTab & vbTab & vbTab & "CreationDate=GetDate(), " & vbTab _
                & vbTab & vbTab & vbTab & vbTab & "CreationIDUser=@CreationIDUser, " & vbTab _
                & vbTab & vbTab & vbTab & vbTab & "ID_Salesman=@ID_Salesman " _
                & "WHERE" & vbTab & vbTab & "ID=@ID"
            cm.Parameters.AddWithValue("@Year", nmRok.Value)
            cm.Parameters.AddWithValue("@PlanValue", nmCastka.Value)
            cm.Parameters.AddWithValue("@PlanProfit", nmCastkaMarze.Value)
            cm.Parameters.AddWithValue("@PlanServices", nmObratSluzby.Value)
            cm.Parameters.AddWithValue("@CreationIDUser", Core.CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@ID_Salesman", cboObchodnik.SelectedItem.DataValue)
            cm.Parameters.AddWithValue("@ID", Me.iID)
            ' propojení command s connection   
            cm.Connection = Database.Connection
            ' vykonání databázové operace uložení dat 
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ' pokud došlo k chybě funkce HandleERR ošetří hlášení chyby a uloží informace o chybě
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        Finally
            ' uzavření připojení a uvolnění zdroju nezávislě na chybě nebo bezchybovém běhu.  
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>
    ''' Delete record of this year plan in the database if the user clicked on the "cancel" button.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DeleteOnCancelNew()
        ' příkaz knt vykonání databázové operace  
        Dim cm As New SqlClient.SqlCommand
        Try
            ' sql příkaz pro smazání záznamu o plánu
            cm.CommandText = "DELETE BI_YearPlanSalesman WHERE ID=@ID"
            cm.Parameters.AddWithValue("@ID", Me.iID)
            ' propojení command s connection   
            cm.Connection = Database.Connection
            ' vykonání databázové operace smazání dat 
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ' pokud došlo k chybě funkce HandleERR ošetří hlášení chyby a uloží informace o chybě
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' uzavření připojení a uvolnění zdroju nezávislě na chybě nebo bezchybovém běhu.  
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>
    ''' Validate if mandatory fields have fully filled values
    ''' </summary>
    ''' <returns>True - if all mandatory fields has values, false - if not</returns>
    ''' <remarks></remarks>
    Private Function ValidateForm() As Boolean
        ' Only the goods amount is required, and zero counts as not entered. A plan with only
        ' margin or services filled in is rejected.
        If (nmCastka.Value = 0) Then
            MsgboxTranslated("Částku je potřeba zadat.", vbInformation, Nothing, "")
            Return False
        End If

        Dim cm As New SqlClient.SqlCommand
        cm.Connection = Database.Connection
        Try
            ' Excluding the plan's own ID means that re-saving an existing plan for the same
            ' salesman and year is not reported as a duplicate.
            cm.CommandText = "SELECT ID FROM BI_YearPlanSalesman WHERE ID_Salesman=@ID_Salesman AND  Year=@Year  AND ID !=@ID"
            cm.Parameters.AddWithValue("@ID_Salesman", cboObchodnik.SelectedItem.DataValue)
            cm.Parameters.AddWithValue("@Year", nmRok.Value)
            cm.Parameters.AddWithValue("@ID", iID)
            ' When no row matches, ExecuteScalar returns Nothing; & "" turns it into an empty
            ' string and Val into 0, so no duplicate is reported.
            Dim check As Integer = Val(cm.ExecuteScalar & "")
            If check > 0 Then
                MsgboxTranslated("Plán pro zadané období již existuje.", vbInformation, Nothing, "")
                Return False
            End If
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(cm)
        End Try

        Return True
    End Function

    Private Sub AddMonthPlan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close other than OK counts as a cancel, including the title-bar close button.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Me.DialogResult = System.Windows.Forms.DialogResult.None Then e.Cancel = True
            Else
                ' Resetting DialogResult to None keeps the modal dialog open. Without it, a later
                ' close would still be treated as a confirmed save.
                e.Cancel = True
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            End If
        Else
            'in case of cancel:
            'if its new year plan item, delete it from database
            If iNewMode Then
                ' Removes the row that was created for the new plan, so a cancelled plan leaves no
                ' empty record behind.
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' DialogResult must be set before Close so that FormClosing sees OK and runs validation
        ' and saving.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
