' A form for one year's calendar: choosing a year in the picker redraws the calendar control for
' that year. One button regenerates holidays for the selected year and then redraws, and another
' opens the holiday list as a modal dialog.
Imports System.Data.SqlClient

Namespace Kalendar
Public Class frm_Kalendar
    Private _dts As Yearbook
    Private _init As Boolean = True

    Public Sub New(ByVal Year As Integer, ByVal Month As Integer)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidat jakýkoli inicializační kód za voláním InitializeComponent().
        Init(Year, Month)
    End Sub

#Region " DECLARE "
#End Region

#Region " EVENT "
#End Region

#Region " FUNCTION "
    Private Sub Init(ByVal Year As Integer, ByVal Month As Integer)
        _init = True
        cboYear.Value = Year
        _init = False
    End Sub

    Public Sub DisposeMe()
    End Sub

    Private Function GetServerDate() As String
        Dim dtb As DataSet = New DataSet
        ' Reads the database server's date by filling a data set with the single value of SELECT
        ' GETDATE() and converting its first cell to text.
        Dim cmd As New SqlDataAdapter("SELECT GETDATE()", Core.NETCore.Database.Connection)
        Dim sServerDate As String
        cmd.Fill(dtb)
        sServerDate = CStr(dtb.Tables(0).Rows(0).Item(0))
        Core.NETCore.Database.Close(cmd)
        Return sServerDate
    End Function

    Private Sub cboYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYear.ValueChanged
        If Not IsNothing(cboYear.Value) Then
            ' The control is cleared before it is reinitialised, and nothing happens while the
            ' picker has no value.
            AX_KalendarRok1.Kill()
            AX_KalendarRok1.Init(CInt(cboYear.Value), -1)
        End If
    End Sub

    Private Sub btnSetSvatky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSvatky.Click
        If Not IsNothing(cboYear.Value) Then
            ' Holidays are generated before the redraw so that the redrawn calendar includes them.
            Personalistika.Svatky.Fncs.Svatky_Generuj(CInt(cboYear.Value))
            AX_KalendarRok1.Kill()
            AX_KalendarRok1.Init(CInt(cboYear.Value), -1)
        End If
    End Sub

    Private Sub btnCisSvatky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisSvatky.Click
        Dim frm_SeznamSvatku As New frm_SeznamSvatku
        frm_SeznamSvatku.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the dialog returns.
        frm_SeznamSvatku.Dispose()
        frm_SeznamSvatku = Nothing
    End Sub
#End Region


End Class
End Namespace
