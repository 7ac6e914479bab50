' Shows a pop-up grid of cars read from the TECDOC_Cars table and reports the chosen row to its
' host. The constructor loads the rows once, outside design mode, and turns the numeric
' construction dates into text columns. After Load, a 50 ms timer polls the mouse from a pool
' thread and marshals to the UI thread; a button press outside the control hides it. Clicking or
' editing a row raises OnCarSelect with the manufacturer, model and engine IDs. The fuel check
' boxes only raise OnFilterChanged and expose their state through ShowDiesel and ShowPetrol, so
' the subscriber must apply any filtering.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Core.NETCore.Interops
Imports Core.NETCore.DB
Imports Core.NETCore.Basic
Imports Core.NETCore.Catalogs
Imports Core.NETCore.DB.Base
Imports System.Timers

Public Class ctlCarSearchPopUpForm


    ''' <summary>
    ''' Vychozi konstruktor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        InitializeComponent()

        ' Loading only outside design mode keeps the database query from running inside the forms
        ' designer.
        If Not Me.DesignMode Then
            nacist()
        End If

    End Sub


    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread, not the UI thread, which is
    ''' why ControlMouse and HideForm check InvokeRequired.
    ''' </summary>
    Private WithEvents MouseTimer As New Timers.Timer(50)

    Private Sub MouseTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles MouseTimer.Elapsed
        ' Ticks are ignored once the control is disposed or hidden, so no Invoke is made on a dead
        ' handle and a hidden pop-up does nothing.
        If Me.IsDisposed OrElse Not Me.Visible Then Exit Sub
        ControlMouse()
    End Sub

    ''' <summary>
    ''' Stopping and disposing the timer here keeps later Elapsed ticks from reaching the disposed
    ''' control.
    ''' </summary>
    Private Sub OnMeDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MouseTimer.Stop()
        MouseTimer.Dispose()
    End Sub

    ''' <summary>
    ''' Polling starts only when the control is loaded, so nothing is checked before it is first
    ''' shown.
    ''' </summary>
    Private Sub OnMeLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MouseTimer.Start()
    End Sub

    Public Delegate Sub ControlMouse_CallBack()
    Private Sub ControlMouse()
        If Me.InvokeRequired Then
            Dim d As New ControlMouse_CallBack(AddressOf ControlMouse)
            Me.Invoke(d)

        Else
            ' The pop-up closes only while a button is pressed, so moving the pointer away without
            ' clicking leaves it open.
            If Control.MouseButtons = Windows.Forms.MouseButtons.None Then Exit Sub
            ' DisplayRectangle is in client coordinates, and it is converted to screen coordinates
            ' to match Control.MousePosition.
            Dim mRect As Rectangle = Me.RectangleToScreen(Me.DisplayRectangle)
            If Not mRect.Contains(New Point(Control.MousePosition.X, Control.MousePosition.Y)) Then
                Me.HideForm()
            End If
        End If
    End Sub

    Public Delegate Sub HideForm_CallBack()
    ''' <summary>
    ''' This re-invokes itself on the UI thread when needed; when called from ControlMouse it is
    ''' already there and goes straight to Hide.
    ''' </summary>
    Private Sub HideForm()
        If Me.InvokeRequired Then
            Dim d As New HideForm_CallBack(AddressOf HideForm)
            Me.Invoke(d)
        Else
            Me.Hide()
        End If
    End Sub


    Public Sub nacist()

        Try


            ' The seven columns from ManuID to ModelToNum come first because InitializeLayout
            ' hides columns 0 to 6 by position. ModelFrom and ModelTo are empty string
            ' placeholders that the loop below fills with formatted text. EngLit is divided by 100
            ' in SQL and then displayed with format "#0.0".
            Dim query As String = "SELECT		" & _
                                  "ManuID , 			" & _
                                  "ModelID, 			" & _
                                  "EngID , 			" & _
                                  "EngFuel, 			" & _
                                  "EngFuelX, 			" & _
                                  "ModelFrom as ModelFromNum, 			" & _
                                  "ModelTo as ModelToNum, 			" & _
                                  "Manu, 			" & _
                                  "Model , 			" & _
                                  "'' as ModelFrom, 			" & _
                                  "'' as ModelTo, 			" & _
                                  "EngLit / 100 as EngLit, 			" & _
                                  "Eng, 			" & _
                                  "EngKw ,			" & _
                                  "EngPS , 			" & _
                                  "EngMCode" & _
                                  " FROM		TECDOC_Cars " & _
                                  "ORDER BY	Manu, Model, ModelFromNum, Eng, " & _
                                  " EngLit, EngKw, EngMCode " & _
                                  "			"

            Grd.LoadData(query, True)

            ' --------- format ModelFrom and ModelTo ------------
            Dim ds As DataSet = CType(Grd.DataSource, DataSet)
            Dim t As DataTable = ds.Tables(0)
            ' The placeholder columns are unlocked only while the loop writes them and are locked
            ' again afterwards, so grid users cannot edit the formatted text.
            t.Columns("ModelFrom").ReadOnly = False
            t.Columns("ModelTo").ReadOnly = False

            ' -----------------------------
            For Each row As DataRow In t.Rows
                ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a
                ' missing date becomes ">--". For example, 199805 becomes "1998.05".
                row("ModelFrom") = ReformatContructionDate(Val(row("ModelFromNum") & ""))
                row("ModelTo") = ReformatContructionDate(Val(row("ModelToNum") & ""))
            Next
            ' -----------------------------
            t.Columns("ModelFrom").ReadOnly = True
            t.Columns("ModelTo").ReadOnly = True


        Catch ex As Exception
            ' A failure is passed to ErrorHandler and not rethrown, so the grid may stay empty or
            ' only partly formatted.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try


    End Sub
    ''' <summary>
    ''' Converts a yyyymm number to text as "yyyy.mm" by taking the first four digits, a dot, then
    ''' digits five and six; for example, 200312 gives "2003.12". Zero or a negative value gives
    ''' "&gt;--".
    ''' </summary>
    Private Function ReformatContructionDate(ByVal d As Integer) As String
        Dim rv As String
        If d > 0 Then
            rv = Microsoft.VisualBasic.Left(d, 4) & "." & Mid(d, 5, 2)
        Else
            Return ">--"
        End If
        Return rv
    End Function


    Private Sub Grd_ClickCell(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles Grd.ClickCell
        ' The event is raised only when SelectedID gives a positive ManuID, which skips clicks
        ' that do not land on a data row.
        If Grd.SelectedID("ManuID") > 0 Then RaiseEvent OnCarSelect(Grd.SelectedID("ManuID"), Grd.SelectedID("ModelID"), Grd.SelectedID("EngID"))
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' Editing a row reports the selection the same way a cell click does.
        If Grd.SelectedID("ManuID") > 0 Then RaiseEvent OnCarSelect(Grd.SelectedID("ManuID"), Grd.SelectedID("ModelID"), Grd.SelectedID("EngID"))
    End Sub


    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        e.Layout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

        With e.Layout.Bands(0)

            .ColHeaderLines = 1

            ' These columns are hidden by index, so reordering the SELECT list would hide the
            ' wrong columns.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns(4).Hidden = True
            .Columns(5).Hidden = True
            .Columns(6).Hidden = True


            ' -------------------------------------------------------------------------------
            With .Columns("Manu")
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Header.Caption = "Výrobce"
                .Width = 120
                .MinWidth = 120
            End With
            With .Columns("Model")
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Header.Caption = "Model"
                .Width = 200
                .MinWidth = 200
            End With
            With .Columns("ModelFrom")
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = "r.v.od"
                .Width = 60
                .MinWidth = 60
            End With
            With .Columns("ModelTo")
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Header.Caption = "r.v.do"
                .Width = 60
                .MinWidth = 60
            End With
            ' Engine volume keeps a format but is hidden, so it is used only for sorting and not
            ' for display.
            With .Columns("EngLit")
                .Format = "#0.0"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Header.Caption = "Obsah"
                .Hidden = True
            End With

            With .Columns("Eng")
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Header.Caption = "Motor"
                .Width = 80
                .MinWidth = 80
            End With
            ' The kW and PS columns are locked to a fixed width and excluded from auto-sizing, so
            ' ResizeAllColumns spreads the spare width over the other columns.
            With .Columns("EngKw")
                .Format = "#0"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Header.Caption = "kW"
                .Width = 353
                .MinWidth = 35
                .MaxWidth = 35
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            End With
            With .Columns("EngPS")
                .Format = "#0"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Header.Caption = "PS"
                .Width = 35
                .MinWidth = 35
                .MaxWidth = 35
                .LockedWidth = True
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            End With
            With .Columns("EngMCode")
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Header.Caption = "Kód"
                .Width = 80
                .MinWidth = 100
            End With

        End With
    End Sub

    Private Sub IButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton1.Click
        ' The control is hidden rather than closed, so the instance and its loaded rows stay
        ' available for the next showing.
        Me.Hide()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' This handler does not reload the grid, so updated car data appears only after nacist
        ' runs again.
        Core.NETCore.Catalogs.Tecdoc.DataUpdate.UpdateCarTable()
    End Sub

    Private Sub chkBenzin_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBenzin.CheckedChanged
        ' Both fuel boxes only raise OnFilterChanged; the subscriber reads ShowDiesel and
        ' ShowPetrol to decide what to filter.
        RaiseEvent OnFilterChanged()
    End Sub

    Private Sub chkDiesel_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDiesel.CheckedChanged
        RaiseEvent OnFilterChanged()
    End Sub

    Public ReadOnly Property ShowDiesel() As Boolean
        Get
            Return chkDiesel.Checked
        End Get
    End Property
    Public ReadOnly Property ShowPetrol() As Boolean
        Get
            Return chkBenzin.Checked
        End Get
    End Property

    ''' <summary>
    ''' The IDs come from the hidden ManuID, ModelID and EngID columns of the selected grid row.
    ''' </summary>
    Public Event OnCarSelect(ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer)
    Public Event OnFilterChanged()
End Class
