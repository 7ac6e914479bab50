' Hosts MDI child windows for the main form and implements IMainForm on top of them. Children are
' found by comparing each child's type full name, so lookup, existence checks and counting all
' share that key. RunModule hands a key to RunModuleInternal, and an IForm it yields goes through
' AddFormInternal, which numbers duplicate titles and subscribes ChildClose so every closed child
' is detached and disposed. Separately, a background worker fetches UI.UntakenEshopOrders off the
' UI thread and shows the count in a header label.
Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Objednavky.Odberatele
Imports Ixleza.Controls

Partial Public Class MainForm
    Inherits IMDIForm
    Implements IMainForm

#Region "shortcut"
    Private Sub ShowEshopOrders()
        Try
            ' The header label is refreshed only when this user setting is on for the current user
            ' ID; otherwise it is hidden, and any exception is silently ignored.
            If Core.Settings.User.UserInterface.ShowEshopOrdersInMainHeader(CurrentConnection.mdCurrent.User.ID) Then
                ' Starting only when not busy avoids RunWorkerAsync throwing while a previous
                ' refresh is still running.
                If Not BGEshopOrders.IsBusy = True Then
                    lblEshopOrders.Text = "Aktualizace..."
                    BGEshopOrders.RunWorkerAsync()
                End If
            Else
                If lblEshopOrders.Visible Then lblEshopOrders.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BGEshopOrders_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGEshopOrders.DoWork
        Try
            ' Runs on the worker thread, so nothing here touches controls; a failure yields 0,
            ' which later hides the label.
            e.Result = NETCore.Objednavky.Odberatele.UI.UntakenEshopOrders
        Catch ex As Exception
            e.Result = 0
        End Try
    End Sub

    Private Sub BGEshopOrders_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGEshopOrders.RunWorkerCompleted
        Try
            ' Appending "" turns Nothing into an empty string and Val reads a leading number, so a
            ' missing or non-numeric result becomes 0; a result of 5 gives the text "Eshop: 5
            ' položek".
            Dim count As Integer = CInt(Val(e.Result & ""))
            If count > 0 Then
                lblEshopOrders.Visible = True
                lblEshopOrders.Text = "Eshop: " & count & " položek"
            Else
                lblEshopOrders.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "IMainForm"
    Public Sub SetCursor(c As Cursor) Implements Core.NETCore.UserInterface.IMainForm.SetCursor
        Me.Cursor = c
    End Sub

    Public Sub ActivateForm(Type As Type) Implements IMainForm.ActivateForm
        ' GetFormByTypeID returns Nothing when no child of that type is open, so this needs
        ' ExistsFormType to be true first.
        GetFormByTypeID(Type.FullName).BringToFront()
    End Sub

    Public Function ExistsFormType(Type As Type) As Boolean Implements IMainForm.ExistsFormType
        Dim r As Boolean = ExistsForm(Type.FullName)
        Return r
    End Function

    Private Function ExistsForm(TypeID As String) As Boolean
        For Each ch As Form In Me.MdiChildren
            ' Every MDI child is assumed to implement IForm; any other child makes DirectCast
            ' throw.
            Dim f As IForm = DirectCast(ch, IForm)
            Dim ret As Boolean = f.GetType.FullName.Equals(TypeID)
            If ret Then Return True
        Next
        Return False
    End Function

    Private Function GetFormByTypeID(TypeID As String) As IForm
        For Each ch As Form In Me.MdiChildren
            Dim f As IForm = DirectCast(ch, IForm)
            Dim ret As Boolean = f.GetType.FullName.Equals(TypeID)
            If ret Then Return f
        Next
        Return Nothing
    End Function

    Private Function GetFormsCount(TypeID As String) As Integer
        Dim ret As Integer = 0
        For Each ch As Form In Me.MdiChildren
            ' Counts without casting, so it also works for children that are not IForm.
            Dim equals As Boolean = ch.GetType().FullName.Equals(TypeID)
            If equals Then ret += 1
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Unlike AddFormInternal, this neither numbers the title nor catches exceptions.
    ''' </summary>
    Public Sub AddForm(f As IForm) Implements IMainForm.AddForm
        f.MdiParent = Me
        f.Show()
        AddHandler f.FormClosed, AddressOf ChildClose
    End Sub

    ''' <summary>
    ''' Metoda pro pridani okna
    ''' </summary>
    ''' <param name="f">Okno k prijeti</param>
    Private Sub AddFormInternal(f As IForm)
        Try
            If ExistsForm(f.GetType.FullName) Then
                ' The count is taken before the new form is attached, so with one open window of
                ' that type the new title becomes "Title [1]", and a third becomes "Title [2]".
                f.Text = f.Text & " [" & GetFormsCount(f.GetType.FullName) & "]"
            End If
            f.MdiParent = Me
            f.Show()
            AddHandler f.FormClosed, AddressOf ChildClose
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try
    End Sub

    Public Sub ChildClose(sender As Object, e As FormClosedEventArgs)
        Dim f As Form = DirectCast(sender, Form)
        ' The handler is removed and the form detached before Dispose, so the parent keeps no
        ' reference to it.
        RemoveHandler f.FormClosed, AddressOf ChildClose
        f.Hide()
        f.MdiParent = Nothing
        f.Dispose()
        ' A full collection and wait for finalizers run synchronously on the UI thread each time a
        ' child closes.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Private Sub TabbedMdi_InitializeContextMenu(sender As Object, e As Infragistics.Win.UltraWinTabbedMdi.MdiTabContextMenuEventArgs) Handles UltraTabbedMdiManager1.InitializeContextMenu
        ' Cancelling suppresses the tab manager's own menu so the toolbar popup is shown instead.
        e.Cancel = True
        toolbarNavigation.ShowPopup("Záložky")
    End Sub

    Private Function IsFormActivated(FormTag As String) As Boolean
        Try
            If ActiveMdiChild Is Nothing Then Return False
            If ActiveMdiChild.Tag = FormTag Then Return True Else Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Sub RunModule(Key As String) Implements IMainForm.RunModule
        RunModule(Key, False)
    End Sub

    Public Sub RunModule(Key As String, NewWindow As Boolean) Implements IMainForm.RunModule
        Dim arg As New OpenFormArg With {
            .Key = Key,
            .NewWindow = NewWindow
        }
        Dim o As Object = Nothing
        RunModuleInternal(Key, NewWindow, o)
        ' Only an object that implements IForm is attached as a child window; Nothing or any other
        ' type is ignored.
        If o IsNot Nothing AndAlso TypeOf (o) Is Ixleza.Controls.IForm Then
            AddFormInternal(DirectCast(o, IForm))
        End If
    End Sub

#End Region
End Class
