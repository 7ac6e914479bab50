' Person picker that fills its combo lazily from UI.GetList, on handle creation or first use, and
' holds the chosen ID in iIDOsoba until the list exists. Filter properties refill the list only
' once it already has items, and Naplnit reselects the held ID afterwards, so an ID set before
' filling survives. The selection is read from the combo once it has items, otherwise from the
' held field.
Namespace NETCore.Users.GUI
''' <summary>
''' Vyber osoby (UZIVATELE) na formulari: popisek Caption, seznam osob druhu ViewType (jmeno
''' z v_UZIVATELE_Seznam) a tlacitka vybrat (rozbali seznam) a vymazat. IDOsoba je ID vybrane
''' osoby, -1 kdyz neni vybrana nikdo.
''' </summary>
Public Class ctlUzivatel
    Inherits UserControl

    Private ReadOnly lblCaption As New Label
    Private ReadOnly cboOsoba As New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents btnGet As New Button
    Private WithEvents btnClear As New Button
    ''' <summary>
    ''' The value -1 means no person; the IDOsoba getter returns this field only while the combo is
    ''' still empty.
    ''' </summary>
    Private iIDOsoba As Integer = -1
    Private iViewType As Enums.UserTypes = Enums.UserTypes.Employee
    Private iViewArchived As Boolean
    Private iViewJenPokladnou As Boolean
    Private iReadOnly As Boolean

    Public Sub New()
        lblCaption.AutoSize = False : lblCaption.TextAlign = ContentAlignment.MiddleLeft
        lblCaption.SetBounds(0, 0, 100, 22)
        cboOsoba.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        cboOsoba.SetBounds(100, 0, 200, 22)
        btnGet.Text = "..." : btnGet.SetBounds(300, 0, 24, 22)
        btnClear.Text = "X" : btnClear.SetBounds(324, 0, 24, 22)
        Controls.AddRange(New Control() {lblCaption, cboOsoba, btnGet, btnClear})
        Size = New Size(350, 22)
    End Sub

    Public Property Caption As String
        Get
            Return lblCaption.Text
        End Get
        Set(value As String)
            lblCaption.Text = value
        End Set
    End Property

    ''' <summary>ID vybrane osoby; -1, kdyz neni vybrana.</summary>
    Public Property IDOsoba As Integer
        Get
            ' Before the first fill the combo has no items, so the last set ID is returned; 15 set
            ' during form load reads back as 15.
            If cboOsoba.Items.Count = 0 Then Return iIDOsoba
            Return If(cboOsoba.Value Is Nothing, -1, CInt(cboOsoba.Value))
        End Get
        Set(value As Integer)
            iIDOsoba = value
            ' In this single-line If both statements run only when value < 1; the selection is
            ' cleared but iIDOsoba keeps the value, so 0 set before filling reads back as 0.
            If value < 1 Then cboOsoba.Value = Nothing : Return
            ' A real ID fills the list first so the combo has an item to select.
            If cboOsoba.Items.Count = 0 Then Naplnit()
            cboOsoba.Value = value
        End Set
    End Property

    Public Property ViewType As Enums.UserTypes
        Get
            Return iViewType
        End Get
        Set(value As Enums.UserTypes)
            iViewType = value
            ' Refilling only once filled keeps early property sets from querying the database; the
            ' first fill then uses the final filter values.
            If cboOsoba.Items.Count > 0 Then Naplnit()
        End Set
    End Property

    Public Property ViewArchived As Boolean
        Get
            Return iViewArchived
        End Get
        Set(value As Boolean)
            iViewArchived = value
            If cboOsoba.Items.Count > 0 Then Naplnit()
        End Set
    End Property

    ''' <summary>Jen osoby s pokladnou (UZIVATELE.Is_Pokladna=1).</summary>
    Public Property ViewJensPokladnou As Boolean
        Get
            Return iViewJenPokladnou
        End Get
        Set(value As Boolean)
            iViewJenPokladnou = value
            If cboOsoba.Items.Count > 0 Then Naplnit()
        End Set
    End Property

    Public Property ViewGetButton As Boolean
        Get
            Return btnGet.Visible
        End Get
        Set(value As Boolean)
            btnGet.Visible = value
        End Set
    End Property

    Public Property ViewClearButton As Boolean
        Get
            Return btnClear.Visible
        End Get
        Set(value As Boolean)
            btnClear.Visible = value
        End Set
    End Property

    ''' <summary>Karta osoby se zde neotevira; hodnota se jen drzi.</summary>
    Public Property ViewEditButton As Boolean

    Public Property isReadOnly As Boolean
        Get
            Return iReadOnly
        End Get
        Set(value As Boolean)
            iReadOnly = value
            cboOsoba.Enabled = Not value : btnGet.Enabled = Not value : btnClear.Enabled = Not value
        End Set
    End Property

    ''' <summary>
    ''' Naplni seznam osobami druhu ViewType (Users.UI.GetList) a znovu vybere drzenou osobu.
    ''' </summary>
    Private Sub Naplnit()
        ' Reselection uses iIDOsoba, the ID last set through IDOsoba or cleared by btnClear, not a
        ' choice made in the combo since then.
        Dim ID As Integer = iIDOsoba
        cboOsoba.Items.Clear()
        For Each IDUser As Integer In UI.GetList(iViewType, iViewArchived, False)
            ' With ViewJensPokladnou on, each listed ID costs one extra query through JePokladna.
            If iViewJenPokladnou AndAlso Not JePokladna(IDUser) Then Continue For
            cboOsoba.Items.Add(IDUser, User.JmenoUzivatele(IDUser, ""))
        Next
        If ID > 0 Then cboOsoba.Value = ID
    End Sub

    Private Shared Function JePokladna(ByVal IDUser As Integer) As Boolean
        Return Val(Database.Scalar("SELECT isnull(Is_Pokladna,0) FROM UZIVATELE WHERE ID=@ID", "@ID", IDUser) & "") = 1
    End Function

    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' Filling waits for a handle and skips DesignMode, so the designer never queries the
        ' database.
        If cboOsoba.Items.Count = 0 AndAlso Not DesignMode Then Naplnit()
    End Sub

    Private Sub btnGet_Click(sender As Object, e As EventArgs) Handles btnGet.Click
        If cboOsoba.Items.Count = 0 Then Naplnit()
        cboOsoba.Focus()
        cboOsoba.DroppedDown = True
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Both the held ID and the combo are cleared, so IDOsoba reads -1 whether or not the list
        ' is filled.
        iIDOsoba = -1
        cboOsoba.Value = Nothing
    End Sub

End Class
End Namespace
