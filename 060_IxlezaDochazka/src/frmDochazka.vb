' Builds a calendar for the month chosen in the year and month combos and shows it in the grid,
' one row per day with its weekday, holiday flag and a day-type label. Nacist generates a SQL
' query with one literal SELECT per day joined by UNION, runs it through a data adapter and binds
' the result to Grd. The grid layout handler hides the helper columns, and the row handler colours
' each weekday cell from its JeSvatek and DenTydne values. The Loaded flag stops the combo
' handlers from reloading until the constructor has finished.
Imports Ixleza.Controls
Imports Core
Imports System.Windows.Forms
Imports System.Reflection
Imports Core.Localization
Imports Core.NETCore.Database
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore

Public Class frmDochazka
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Stays False while the constructor fills the combos, so the ValueChanged handlers skip Nacist
    ''' until both combos hold a selection.
    ''' </summary>
    Private Loaded As Boolean = False
    Public Sub New()
        InitializeComponent()
        AxCaption1.Caption = Translator.LocalizedString(48)
        AxCaption1.Description = Translator.LocalizedString(49)
        ' Both combos must be filled before Nacist runs, because it reads SelectedItem.DataValue
        ' from each of them.
        Call Periody.UI.SeznamRoku(cboRok, 2000, 2050, Now.Year, False)
        Call Periody.UI.SeznamMesicu(cboMesic, Now.Month, False, True)

        Call Nacist()
        Loaded = True
    End Sub

    ''' <summary>
    ''' Nacteni docházky na zvolený měsíc a rok
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim CMDLN As String = ""
            Dim CMDLNSub As String = ""
            Dim Parametry As New List(Of SqlClient.SqlParameter)
            ' Sets the loop bound, so there is one row per calendar day; for example, February
            ' 2024 gives 29.
            Dim MaxDen As Integer = System.DateTime.DaysInMonth(cboRok.SelectedItem.DataValue, cboMesic.SelectedItem.DataValue)
            For Den = 1 To MaxDen
                Dim InDate As Date = DateSerial(cboRok.SelectedItem.DataValue, cboMesic.SelectedItem.DataValue, Den)
                ' DayOfWeek numbers Sunday as 0 and Saturday as 6; the CASE in the outer query and
                ' Grd_InitializeRow test these same values.
                Dim DenTydne As Integer = InDate.DayOfWeek
                Dim JeSvatek As Object = Core.DateTime.mdDateTime.JeSvatek(InDate)
                ' Each parameter name ends with the day number, for example @DenTydneSlovy5, so
                ' all names in the batch are unique. The text values go in as parameters, while
                ' the numbers are written straight into the SQL.
                Parametry.Add(New SqlClient.SqlParameter("@DenTydneSlovy" & Den, CObj(Format(InDate, "ddd"))))
                ' Appending "" turns a missing holiday name into an empty string.
                Parametry.Add(New SqlClient.SqlParameter("@NazevSvatku" & Den, IIf(JeSvatek, Core.DateTime.mdDateTime.GetSvatek(InDate) & "", "")))
                ' Every day except the last ends with " UNION", so the combined statement has no
                ' trailing operator. The rows differ in Den, so UNION drops none of them.
                If Den < MaxDen Then
                    CMDLN = CMDLN & _
                                         "SELECT    " & _
                                         CInt(cboRok.SelectedItem.DataValue) & " as Rok, " & _
                                         "          " & CInt(cboMesic.SelectedItem.DataValue) & " as Mesic, " & _
                                         "          " & Den & " as Den, " & _
                                         "          " & DenTydne & " as DenTydne, " & _
                                         "          " & IIf(JeSvatek, 1, 0) & " as JeSvatek, " & _
                                         "          @DenTydneSlovy" & Den & " as DenTydneSlovy, " & _
                                         "          @NazevSvatku" & Den & " as NazevSvatku " & _
                                         " UNION "
                Else
                    CMDLN = CMDLN & _
                                         "SELECT    " & _
                                         CInt(cboRok.SelectedItem.DataValue) & " as Rok, " & _
                                         "          " & CInt(cboMesic.SelectedItem.DataValue) & " as Mesic, " & _
                                         "          " & Den & " as Den, " & _
                                         "          " & DenTydne & " as DenTydne, " & _
                                         "          " & IIf(JeSvatek, 1, 0) & " as JeSvatek, " & _
                                         "          @DenTydneSlovy" & Den & " as DenTydneSlovy, " & _
                                         "          @NazevSvatku" & Den & " as NazevSvatku "
                End If
            Next
            ' The CASE checks Saturday and Sunday only when JeSvatek=0. A holiday on a weekend
            ' therefore shows its NazevSvatku, and any other day shows 'Pracovní den'. ORDER BY
            ' Den is needed because UNION does not guarantee row order.
            CMDLNSub = "SELECT     " & _
                       "Rok," & _
                       "            Mesic," & _
                       "            DenTydne," & _
                       "            JeSvatek," & _
                       "            Den ," & _
                       "            DenTydneSlovy," & _
                       "            CASE WHEN DenTydne=" & 6 & " AND JeSvatek=0 THEN 'Sobota' WHEN DenTydne=" & 0 & " AND JeSvatek=0 THEN 'Neděle' WHEN JeSvatek=1 THEN NazevSvatku ELSE 'Pracovní den' END as TypDne " & _
                       "FROM       (" & CMDLN & ") Kalendar " & _
                       "ORDER BY   Den "
            CMDLN = CMDLNSub
            Dim DataSetTable As New DataSet
            Dim SQLadapter As New SqlClient.SqlDataAdapter(CMDLN, NETCore.Database.Connection)
            SQLadapter.SelectCommand.Parameters.AddRange(Parametry.ToArray())
            DataSetTable.Clear()
            SQLadapter.Fill(DataSetTable, "Tbl1")
            ' Binding raises the grid's InitializeLayout and InitializeRow events below.
            Grd.SetDataBinding(DataSetTable, "Tbl1")
            Call NETCore.Database.Close(SQLadapter)

            Call Set_Tlacitka()
        Catch ex As Exception
            ' If anything fails, the error goes to the shared handler and the grid keeps its
            ' earlier binding.
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Aktivace tlacitek podle scope
    ''' </summary>
    Private Sub Set_Tlacitka()
    End Sub

#Region "Nastaveni data"
    Private Sub cboRok_ValueChanged(sender As Object, e As EventArgs) Handles cboRok.ValueChanged
        If Loaded = False Then Exit Sub
        Call Nacist()
    End Sub

    Private Sub cboMesic_ValueChanged(sender As Object, e As EventArgs) Handles cboMesic.ValueChanged
        If Loaded = False Then Exit Sub
        Call Nacist()
    End Sub
#End Region

#Region "Pohledove nastaveni mrizky"
    Private Sub Grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' The indexes 0 to 3 follow the outer SELECT order (Rok, Mesic, DenTydne, JeSvatek). If
        ' that select list is reordered, different columns will be hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns("DenTydneSlovy").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Den").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("TypDne").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("DenTydneSlovy").Width = 30
        e.Layout.Bands(0).Columns("Den").Width = 30
        e.Layout.Bands(0).Columns("TypDne").Width = 150
    End Sub
    Private Sub Grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles Grd.InitializeRow
        ' Appending "" makes Val parse text, and text without a leading number gives 0. The
        ' holiday test comes first, so the holiday colour takes precedence over the weekend
        ' colours.
        If Val(e.Row.Cells("JeSvatek").Value & "") = 1 Then
            e.Row.Cells("DenTydneSlovy").Appearance.BackColor = Color.Crimson
            e.Row.Cells("DenTydneSlovy").Appearance.ForeColor = Color.White
        Else
            ' Saturday (6) and Sunday (0) get orange, and any other weekday gets dark gray.
            Select Case CInt(Val(e.Row.Cells("DenTydne").Value & ""))
                Case 6
                    e.Row.Cells("DenTydneSlovy").Appearance.BackColor = Color.Orange
                    e.Row.Cells("DenTydneSlovy").Appearance.ForeColor = Color.White
                Case 0
                    e.Row.Cells("DenTydneSlovy").Appearance.BackColor = Color.Orange
                    e.Row.Cells("DenTydneSlovy").Appearance.ForeColor = Color.White
                Case Else
                    e.Row.Cells("DenTydneSlovy").Appearance.BackColor = Color.DarkGray
                    e.Row.Cells("DenTydneSlovy").Appearance.ForeColor = Color.White
            End Select
        End If
    End Sub
#End Region

End Class
