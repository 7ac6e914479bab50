Namespace NETCore.Produkty.ActiveXControls
''' <summary>
''' Volba sluzby (produktu ze SKLAD_Produkty): IDSluzba je ID vybraneho produktu, -1 zadny.
''' </summary>
Public Class Polozka_Sluzba
    Inherits System.Windows.Forms.UserControl

    Public Enum TypCeny
        MC = 1
    End Enum

    Private WithEvents CboSluzba As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Value"}
    Private iLoaded As Boolean = False
    Private iIDSluzba As Integer = -1

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(CboSluzba)
    End Sub

    Public Property IDPartner As Integer = -1
    Public Property p_VypocetCeny As TypCeny = TypCeny.MC
    Public Property ViewClearButton As Boolean = True
    Public Property ViewEditButton As Boolean = False
    Public Property ViewFindButton As Boolean = True

    Public Property isReadOnly As Boolean
        Get
            Return Not CboSluzba.Enabled
        End Get
        Set(ByVal value As Boolean)
            CboSluzba.Enabled = Not value
        End Set
    End Property

    Public Property IDSluzba As Integer
        Get
            Return iIDSluzba
        End Get
        Set(ByVal value As Integer)
            iIDSluzba = value
            If Me.DesignMode OrElse value < 1 Then Return
            Nacist()
            For Each item As KeyValuePair(Of Integer, String) In CboSluzba.Items
                If item.Key = value Then CboSluzba.SelectedItem = item
            Next
        End Set
    End Property

    Private Sub Nacist()
        If iLoaded Then Return
        iLoaded = True
        Dim cm As New SqlCommand("SELECT ID, Kod_Zbozi FROM SKLAD_Produkty ORDER BY Kod_Zbozi", Database.Connection)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        While rd.Read()
            CboSluzba.Items.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), rd("Kod_Zbozi") & ""))
        End While
        Database.Close(rd, cm)
    End Sub

    Private Sub CboSluzba_DropDown(sender As Object, e As EventArgs) Handles CboSluzba.DropDown
        Nacist()
    End Sub

    Private Sub CboSluzba_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CboSluzba.SelectionChangeCommitted
        If CboSluzba.SelectedItem IsNot Nothing Then iIDSluzba = CType(CboSluzba.SelectedItem, KeyValuePair(Of Integer, String)).Key
    End Sub

End Class
End Namespace
