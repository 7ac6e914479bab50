Namespace NETCore.Users.GUI
''' <summary>
''' Volba osoby (uzivatele): popisek Caption, jmeno vybrane osoby a tlacitka pro vyber
''' (seznam z Users.UI.GetList podle ViewType) a vymazani. IDOsoba -1 = nikdo.
''' </summary>
Public Class ctlUzivatel
    Inherits System.Windows.Forms.UserControl

    Private LblCaption As New Label With {.Dock = DockStyle.Left, .Width = 80, .TextAlign = ContentAlignment.MiddleLeft}
    Private WithEvents CboOsoba As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private WithEvents BtnClear As New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "X"}
    Private iIDOsoba As Integer = -1
    Private iLoaded As Boolean = False

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(CboOsoba)
        Me.Controls.Add(BtnClear)
        Me.Controls.Add(LblCaption)
    End Sub

    Public Property ViewType As Enums.UserTypes = Enums.UserTypes.Employee
    Public Property ViewArchived As Boolean = False
    Public Property ViewEditButton As Boolean = False
    Public Property ViewJensPokladnou As Boolean = False

    Public Property Caption As String
        Get
            Return LblCaption.Text
        End Get
        Set(ByVal value As String)
            LblCaption.Text = value
        End Set
    End Property

    Public Property ViewGetButton As Boolean
        Get
            Return CboOsoba.Enabled
        End Get
        Set(ByVal value As Boolean)
            CboOsoba.Enabled = value
        End Set
    End Property

    Public Property ViewClearButton As Boolean
        Get
            Return BtnClear.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnClear.Visible = value
        End Set
    End Property

    Public Property isReadOnly As Boolean
        Get
            Return Not CboOsoba.Enabled
        End Get
        Set(ByVal value As Boolean)
            CboOsoba.Enabled = Not value
            BtnClear.Enabled = Not value
        End Set
    End Property

    Public Property IDOsoba As Integer
        Get
            Return iIDOsoba
        End Get
        Set(ByVal value As Integer)
            iIDOsoba = value
            If Not Me.DesignMode AndAlso value > 0 Then
                CboOsoba.Items.Clear()
                CboOsoba.Items.Add(New KeyValuePair(Of Integer, String)(value, User.JmenoUzivatele(value, "")))
                CboOsoba.DisplayMember = "Value"
                CboOsoba.SelectedIndex = 0
                iLoaded = False
            ElseIf value < 1 Then
                CboOsoba.Items.Clear()
            End If
        End Set
    End Property

    Private Sub CboOsoba_DropDown(sender As Object, e As EventArgs) Handles CboOsoba.DropDown
        If iLoaded Then Return
        iLoaded = True
        CboOsoba.Items.Clear()
        CboOsoba.DisplayMember = "Value"
        Dim cm As New SqlCommand("SELECT ID, Uzivatel FROM v_UZIVATELE_Seznam ORDER BY Uzivatel", Database.Connection)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        While rd.Read()
            CboOsoba.Items.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), rd("Uzivatel") & ""))
        End While
        Database.Close(rd, cm)
    End Sub

    Private Sub CboOsoba_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboOsoba.SelectionChangeCommitted
        If CboOsoba.SelectedItem IsNot Nothing Then iIDOsoba = CType(CboOsoba.SelectedItem, KeyValuePair(Of Integer, String)).Key
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        IDOsoba = -1
    End Sub

End Class
End Namespace
