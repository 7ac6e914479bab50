Namespace NETCore.Accounting.GUI
''' <summary>
''' Vyber uctu z uctove osnovy (UCTO_Predkontace): Init nastavi cislo uctu, Ucet.Ucet vrati vybrane
''' (prazdny vyber je "000-000-000000-000").
''' </summary>
Public Class AX_Predkontace
    Inherits UserControl

    Public Enum ViewMode
        Standard = 0
        Cislo = 1
        CisloNazev = 2
        ' Jmeno, ktere uklada navrhar 039 (karta majetku): cislo a nazev.
        Properties = CisloNazev
        ' Jmena z navrhare karet skupiny a sluzby (022).
        CUSTOM_ONLY = Standard
        Compact = Cislo
    End Enum

    ''' <summary>Vybrany ucet.</summary>
    Public Class VybranyUcet
        Public Property Ucet As String = "000-000-000000-000"
        Public Property Nazev As String = ""
    End Class

    Friend WithEvents Cbo As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private iUcty As New DataTable

    Public Sub New()
        Controls.Add(Cbo)
        Height = 22
    End Sub

    Public Property Mode As ViewMode = ViewMode.CisloNazev

    Public Property isReadOnly As Boolean
        Get
            Return Not Cbo.Enabled
        End Get
        Set(ByVal value As Boolean)
            Cbo.Enabled = Not value
        End Set
    End Property

    ''' <summary>Nacte osnovu a vybere ucet Cislo (neni-li v osnove, zadny).</summary>
    Public Sub Init(ByVal Cislo As String)
        iUcty = New DataTable
        Dim a As New SqlDataAdapter("SELECT Cislo, Nazev FROM UCTO_Predkontace ORDER BY Cislo", NETCore.Database.Connection)
        a.Fill(iUcty)
        NETCore.Database.Close(a)
        Cbo.Items.Clear()
        Cbo.Items.Add("")
        For Each r As DataRow In iUcty.Rows
            Cbo.Items.Add(If(Mode = ViewMode.Cislo, Trim(r("Cislo") & ""), Trim(r("Cislo") & "") & " " & Trim(r("Nazev") & "")))
        Next
        Cbo.SelectedIndex = 0
        For i As Integer = 0 To iUcty.Rows.Count - 1
            If Trim(iUcty.Rows(i)("Cislo") & "") = Trim(Cislo) Then Cbo.SelectedIndex = i + 1
        Next
    End Sub

    Public ReadOnly Property Ucet As VybranyUcet
        Get
            Dim u As New VybranyUcet
            If Cbo.SelectedIndex > 0 Then
                u.Ucet = Trim(iUcty.Rows(Cbo.SelectedIndex - 1)("Cislo") & "")
                u.Nazev = Trim(iUcty.Rows(Cbo.SelectedIndex - 1)("Nazev") & "")
            End If
            Return u
        End Get
    End Property
End Class
End Namespace
