''' <summary>
''' Vyhledavaci lista: text (a volitelne obdobi od-do); Enter nebo tlacitko vyvola OnSearch.
''' </summary>
Public Class ctlSearchBar
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised by the button click and by Enter in the text box. It carries no data; handlers read
    ''' SearchText and the date properties.
    ''' </summary>
    Public Event OnSearch()

    Private WithEvents TxtSearch As New TextBox
    Private WithEvents BtnSearch As New Button
    Private DtFrom As New DateTimePicker
    Private DtTo As New DateTimePicker

    Public Sub New()
        MyBase.New()
        BtnSearch.Text = Ixleza.Controls.TSaver.TranslateObject("Hledat")
        BtnSearch.Dock = DockStyle.Left
        DtTo.Dock = DockStyle.Left
        DtFrom.Dock = DockStyle.Left
        ' All four controls dock left, and the last added docks first. Left to right they show as
        ' text box, from-date, to-date, button.
        TxtSearch.Dock = DockStyle.Left
        TxtSearch.Width = 250
        Me.Controls.Add(BtnSearch)
        Me.Controls.Add(DtTo)
        Me.Controls.Add(DtFrom)
        Me.Controls.Add(TxtSearch)
        ' The date pickers start hidden; a form turns them on with ViewDateSearch.
        ViewDateSearch = False
    End Sub

    ''' <summary>
    ''' These three are only stored; nothing in this control reads them.
    ''' </summary>
    Public Property ViewDateSearchOptions As Boolean = False
    Public Property ViewGridLayout As Boolean = False
    Public Property ViewTextSearchoptions As Boolean = False

    ''' <summary>
    ''' Despite the name, this shows or hides the search button, not the text box.
    ''' </summary>
    Public Property ViewSearchBox As Boolean
        Get
            Return BtnSearch.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnSearch.Visible = value
        End Set
    End Property

    Public Property ViewTextSearch As Boolean
        Get
            Return TxtSearch.Visible
        End Get
        Set(ByVal value As Boolean)
            TxtSearch.Visible = value
        End Set
    End Property

    Public Property ViewDateSearch As Boolean
        Get
            ' Reports only the from-picker. The setter always keeps both pickers in step.
            Return DtFrom.Visible
        End Get
        Set(ByVal value As Boolean)
            DtFrom.Visible = value
            DtTo.Visible = value
        End Set
    End Property

    Public Property SearchText As String
        Get
            Return TxtSearch.Text
        End Get
        Set(ByVal value As String)
            TxtSearch.Text = value
        End Set
    End Property

    Public Property SearchDateFrom As Date
        Get
            ' Returns the picker's value even while the pickers are hidden.
            Return DtFrom.Value
        End Get
        Set(ByVal value As Date)
            DtFrom.Value = value
        End Set
    End Property

    Public Property SearchDateTo As Date
        Get
            Return DtTo.Value
        End Get
        Set(ByVal value As Date)
            DtTo.Value = value
        End Set
    End Property

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RaiseEvent OnSearch()
    End Sub

    Private Sub TxtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown
        ' Only Enter triggers a search; other keys are left to the text box.
        If e.KeyCode = Keys.Enter Then RaiseEvent OnSearch()
    End Sub

End Class
