' The methods that query the database each build an SqlCommand on
' Core.NETCore.Database.Connection, run one statement made from their integer arguments, show any
' exception in a message box and pass the command (and reader, if any) to
' Core.NETCore.Database.Close in Finally. ProjectCore reads project names, fills combo editors and
' gathers the users tied to a task, where GetTaskRelatedUsers builds on GetTaskCreatedUser and
' GetTaskAssignedUser. The nested ProjectTasks class writes a task row through
' Core.NETCore.Project.Item.Create before opening the AddItem form on the owner's ChildManager,
' and it also deletes or hides task rows.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.CurrentConnection
Imports UIShared = Infragistics.Win.Misc



Public Class ProjectCore
    Public Shared ReadOnly Property ProjectEventsHandler As ProjectEventHandlerClass
        Get
            ' Read on each access, so callers get whatever handler ProjectCoreModule holds at that
            ' moment.
            Return ProjectCoreModule.ProjectEvents
        End Get
    End Property



    ''' <summary>
    ''' Funkce vrátí název projektu dle ID
    ''' </summary>
    ''' <param name="ID">ID projektu</param>
    Public Shared Function GetProjectName(ByVal ID As Integer) As String
        Dim comm As New SqlCommand

        Try
            comm.CommandText = "SELECT Name " & _
                                " FROM PROJECT WHERE ID=" & ID
            comm.Connection = Core.NETCore.Database.Connection
            ' ExecuteScalar gives Nothing when no row matches, and concatenating with "" turns
            ' that into an empty string before Trim, so an unknown ID returns "" just as an error
            ' does.
            Return Trim(comm.ExecuteScalar & "")
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
            Return ""
        Finally
            Core.NETCore.Database.Close(comm)
        End Try


    End Function

    ''' <summary>
    '''  Function get all Projects for combo. Selected define index in combo
    ''' </summary>
    ''' <param name="cbox">UltraComboEditor</param>
    ''' <param name="Selected">Projekt ID selected in Combo</param>
    Public Shared Sub GetListProjects(ByVal cbox As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Dim comm As New SqlCommand
        Dim myReader As SqlDataReader
        Try
            cbox.Items.Clear()
            ' This first item, with data value -1, is the fallback selection when Selected is not
            ' found.
            cbox.Items.Add(-1, "<není nastaveno>")

            comm.CommandText = "SELECT ID,Name FROM PROJECT  Order by name"
            comm.Connection = Core.NETCore.Database.Connection
            myReader = comm.ExecuteReader

            While myReader.Read()
                cbox.Items.Add(myReader("ID"), myReader("Name") & "")
            End While
            ' Only positive IDs are searched; e.g. Selected 7 found as the fourth item sets
            ' SelectedIndex 3, while 0, -1 or an ID with no row leave index 0.
            If Selected > 0 Then
                For i As Integer = 0 To cbox.Items.Count - 1
                    If cbox.Items.Item(i).DataValue = Selected Then
                        cbox.SelectedIndex = i
                        ' Leaving from inside Try still runs Finally, so the reader and command
                        ' are closed on this path too.
                        Exit Sub
                    End If
                Next
            End If
            cbox.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Core.NETCore.Database.Close(myReader, comm)
        End Try

    End Sub


    Public Shared Function GetTaskAssignedUser(ByVal IDTask As Integer) As Integer
        Dim comm As New SqlCommand

        Try
            ' isnull maps a task with no assigned user to -1, while Val of an empty result (no
            ' such task) gives 0.
            comm.CommandText = "SELECT isnull(IDUserAssigned ,-1) " & _
                                " FROM PROJECT_Items WHERE ID=" & IDTask
            comm.Connection = Core.NETCore.Database.Connection
            Return Val(comm.ExecuteScalar & "")
        Catch ex As Exception
            ' After the message the function ends without a Return, so it yields the Integer
            ' default 0.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Core.NETCore.Database.Close(comm)
        End Try


    End Function
    Public Shared Function GetTaskCreatedUser(ByVal IDTask As Integer) As Integer
        Dim comm As New SqlCommand

        Try
            ' Same pattern as GetTaskAssignedUser: -1 for no creator, 0 for a missing task or an
            ' error.
            comm.CommandText = "SELECT isnull(IDUserCreated ,-1) " & _
                                " FROM PROJECT_Items WHERE ID=" & IDTask
            comm.Connection = Core.NETCore.Database.Connection
            Return Val(comm.ExecuteScalar & "")
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Core.NETCore.Database.Close(comm)
        End Try


    End Function


    ''' <summary>
    ''' Collects the creator, the assignee and every resource listed in PROJECT_Resources_Allow for
    ''' the assignee, without duplicates.
    ''' </summary>
    Public Shared Function GetTaskRelatedUsers(ByVal IDTask As Integer) As Collection
        Dim Col As Collection = New Collection
        Dim comm As New SqlCommand
        Dim myReader As SqlDataReader
        Dim IDUserCreated, IDUserAssigned As Integer

        IDUserCreated = GetTaskCreatedUser(IDTask)
        IDUserAssigned = GetTaskAssignedUser(IDTask)

        ' Collection keys are strings, so the integer IDs act as keys by their text; a creator who
        ' is also the assignee is added once, e.g. 5 and 5 give one entry.
        If Not Col.Contains(IDUserCreated) Then Col.Add(IDUserCreated, IDUserCreated)
        If Not Col.Contains(IDUserAssigned) Then Col.Add(IDUserAssigned, IDUserAssigned)


        Try
            ' Looked up for the assignee only, including -1 or 0 when there is no assignee or the
            ' lookup failed.
            comm.CommandText = "SELECT IDResource FROM PROJECT_Resources_Allow WHERE IDResourceAllowed=" & IDUserAssigned
            comm.Connection = Core.NETCore.Database.Connection
            myReader = comm.ExecuteReader
            While myReader.Read
                ' These entries are stored as strings, unlike the two Integer entries above, but
                ' they share the same text keys, so an ID already present as creator or assignee
                ' is skipped.
                If Not Col.Contains(myReader("IDResource").ToString) Then
                    Col.Add(myReader("IDResource").ToString, myReader("IDResource").ToString)
                End If

            End While
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)

        Finally
            Core.NETCore.Database.Close(myReader, comm)
        End Try

        ' Returned even after a query error, holding whatever was added before it.
        Return Col
    End Function



    Public Shared Sub SendTaskInfoEmail(ByVal Owner As IForm, ByVal IDTask As Integer)
        ' The task ID is handed to the confirmation form; this method only shows that form as a
        ' child of Owner.
        Dim frm As New frmConfirmEmailInfo(IDTask)
        Owner.ChildManager.ShowForm(frm)

    End Sub



    ''' <summary>
    ''' Shared entry points for creating, opening, deleting and hiding task rows in PROJECT_Items.
    ''' </summary>
    Public Class ProjectTasks


        Public Shared Sub Add(ByVal Owner As IForm)
            Dim ID As Integer
            Dim IDPartner As Integer = Core.NETCore.Partneri.Partner.GetNew.List

            ' A non-positive ID from GetNew.List ends the method without creating a row.
            If IDPartner > 0 Then
                ' The row is written before the form opens, so the form works on a task that
                ' already exists.
                ID = Core.NETCore.Project.Item.Create(IDPartner, Core.CurrentConnection.mdCurrent.User.ID, -1, -1, 0, "", "", 1, -1)
                Dim frm As New AddItem(ID, -1, True)
                Owner.ChildManager.ShowForm(frm)
            End If

        End Sub

        Public Shared Sub AddFromPartner(ByVal Owner As IForm, ByVal IDPartner As Integer)
            Dim ID As Integer

            If IDPartner > 0 Then
                ID = Core.NETCore.Project.Item.Create(IDPartner, Core.CurrentConnection.mdCurrent.User.ID, -1, -1, 0, "", "", 1, -1)
                Dim frm As New AddItem(ID, -1, True)
                Owner.ChildManager.ShowForm(frm)
            End If

        End Sub
        Public Shared Sub AddFromCRM(ByVal Owner As IForm, ByVal IDCRMItem As Integer)
            Dim ID As Integer
            Dim iDPartner As Integer

            ' A CRM item without a partner gives no positive ID, so no task is made.
            iDPartner = Core.NETCore.CRM.CRMItem.Get_Partner(IDCRMItem)


            If iDPartner > 0 Then
                ' The middle arguments are left at Create's defaults and the CRM item goes in the
                ' last one, where Add passes -1.
                ID = Core.NETCore.Project.Item.Create(iDPartner, Core.CurrentConnection.mdCurrent.User.ID, , , , , , , IDCRMItem)
                Dim frm As New AddItem(ID, -1, True)
                Owner.ChildManager.ShowForm(frm)
            End If

        End Sub

        Public Shared Sub Edit(ByVal Owner As IForm, ByVal ID As Integer, ByVal IDRecurrenceItem As Integer, Optional ByVal Modal As Boolean = True)
            Dim frm As New AddItem(ID, IDRecurrenceItem, False)
            Owner.ChildManager.ShowForm(frm)

        End Sub


        Public Shared Function Delete(ByVal ID As Integer) As Boolean
            Dim comm As New SqlCommand

            Try
                ' The three deletes go in one batch and one round-trip: the task row, its
                ' recurrence rows and its product rows.
                comm.CommandText = "DELETE PROJECT_Items WHERE ID=" & ID & _
                                    " DELETE PROJECT_Items_Recurrence WHERE IDProjectItem=" & ID & _
                                    " DELETE PROJECT_Items_Products WHERE IDTask=" & ID & " "

                comm.Connection = Core.NETCore.Database.Connection
                comm.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
                Return False
            Finally
                Core.NETCore.Database.Close(comm)
            End Try


        End Function
        Public Shared Function Delete(ByVal IDs As List(Of Integer)) As Boolean
            Dim comm As New SqlCommand
            Try
                ' One command is reused for each ID; the first failure leaves the loop, keeps the
                ' earlier deletions and returns False, and an empty list returns True without
                ' touching the database.
                For Each id As Integer In IDs
                    comm.CommandText = "DELETE PROJECT_Items WHERE ID=" & id & _
                                    " DELETE PROJECT_Items_Recurrence WHERE IDProjectItem=" & id & _
                                    " DELETE PROJECT_Items_Products WHERE IDTask=" & id
                    comm.Connection = Core.NETCore.Database.Connection
                    comm.ExecuteNonQuery()
                Next
                Return True
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
                Return False
            Finally
                Core.NETCore.Database.Close(comm)
            End Try


        End Function




        Public Shared Function HideInEvents(ByVal ID As Integer) As Boolean
            Dim comm As New SqlCommand

            Try
                ' Clears the flag and the event date together, leaving the task row itself in
                ' place.
                comm.CommandText = "UPDATE PROJECT_Items SET ViewInEvents=0 , EventDate = NULL  WHERE ID=" & ID


                comm.Connection = Core.NETCore.Database.Connection
                comm.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
                Return False
            Finally
                Core.NETCore.Database.Close(comm)
            End Try

        End Function


    End Class


    Public Class ProjectEvents


    End Class

End Class
