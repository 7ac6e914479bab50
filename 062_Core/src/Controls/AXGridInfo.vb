' Shows a one-line summary under a grid: counts of data rows, unhidden rows, hidden rows and
' selected rows, plus how long the last asynchronous load took. RefreshInfo is the only place that
' builds the text, and every event handler ends by calling it. Assigning Grid rewires the
' WithEvents handlers to the new grid. The load timer and the DataBound refresh only work when the
' grid is an IxleZaGrid.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Stavový pruh pod mřížkou: počet všech řádků, viditelných, skrytých (odfiltrovaných),
''' vybraných a čas posledního načtení. Údaje se obnoví po navázání dat, změně výběru
''' a po každém načtení IxleZaGrid.
''' </summary>
Public Class AXGridInfo
    Inherits System.Windows.Forms.UserControl

    Private LblInfo As New Ixleza.Controls.ILabel
    Private WithEvents iGrid As UltraGrid
    Private WithEvents iIxleZaGrid As IxleZaGrid
    ''' <summary>
    ''' Stays MinValue until the first OnAsyncLoadStart, so a load end that comes without a recorded
    ''' start measures nothing.
    ''' </summary>
    Private LoadStarted As Date = Date.MinValue
    ''' <summary>
    ''' Zero means no load has been measured, and RefreshInfo then hides the timer part even when
    ''' ViewTimer is True.
    ''' </summary>
    Private LoadTime As TimeSpan = TimeSpan.Zero

    Public Sub New()
        MyBase.New()
        LblInfo.Dock = DockStyle.Fill
        LblInfo.Name = "LblInfo"
        Me.Controls.Add(LblInfo)
        Me.Size = New Size(600, 22)
    End Sub

    Public Property ViewTotal As Boolean = True
    Public Property ViewVisible As Boolean = True
    Public Property ViewHidden As Boolean = False
    Public Property ViewSelected As Boolean = False
    Public Property ViewTimer As Boolean = False

    Public Property Grid As UltraGrid
        Get
            Return iGrid
        End Get
        Set(ByVal value As UltraGrid)
            iGrid = value
            ' TryCast gives Nothing for a plain UltraGrid, which unhooks the IxleZaGrid handlers;
            ' the handlers of a previous grid are unhooked as well.
            iIxleZaGrid = TryCast(value, IxleZaGrid)
            RefreshInfo()
        End Set
    End Property

    ''' <summary>Text pruhu, jak je právě zobrazen.</summary>
    Public ReadOnly Property InfoText As String
        Get
            Return LblInfo.Text
        End Get
    End Property

    ''' <summary>Přepočte údaje z mřížky.</summary>
    Public Sub RefreshInfo()
        If iGrid Is Nothing Then LblInfo.Text = "" : Exit Sub
        Dim Total As Integer = 0
        Dim Visible As Integer = 0
        ' Only rows in iGrid.Rows are visited, and IsDataRow skips non-data rows such as group-by
        ' rows.
        For Each Row As UltraGridRow In iGrid.Rows
            If Row.IsDataRow Then
                Total += 1
                If Not Row.Hidden Then Visible += 1
            End If
        Next
        Dim Parts As New List(Of String)
        If ViewTotal Then Parts.Add("Celkem: " & Total)
        If ViewVisible Then Parts.Add("Zobrazeno: " & Visible)
        ' For example, 120 data rows with 95 unhidden gives "Skryto: 25".
        If ViewHidden Then Parts.Add("Skryto: " & (Total - Visible))
        If ViewSelected Then Parts.Add("Vybráno: " & iGrid.Selected.Rows.Count)
        ' For example, 2.5 seconds shows as "2.50 s"; the decimal separator follows the current
        ' culture.
        If ViewTimer AndAlso LoadTime > TimeSpan.Zero Then Parts.Add("Načteno za: " & LoadTime.TotalSeconds.ToString("0.00") & " s")
        ' With every View flag False, the label becomes empty.
        LblInfo.Text = String.Join("   ", Parts)
    End Sub

    Private Sub iGrid_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles iGrid.InitializeLayout
        RefreshInfo()
    End Sub
    Private Sub iGrid_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles iGrid.AfterSelectChange
        RefreshInfo()
    End Sub
    Private Sub iIxleZaGrid_DataBound() Handles iIxleZaGrid.DataBound
        RefreshInfo()
    End Sub
    Private Sub iIxleZaGrid_OnAsyncLoadStart() Handles iIxleZaGrid.OnAsyncLoadStart
        LoadStarted = Now
    End Sub
    Private Sub iIxleZaGrid_OnAsyncLoadEnd() Handles iIxleZaGrid.OnAsyncLoadEnd
        ' LoadStarted is not cleared here, so a later end without a new start measures from the
        ' earlier start.
        If LoadStarted <> Date.MinValue Then LoadTime = Now - LoadStarted
        RefreshInfo()
    End Sub
End Class
