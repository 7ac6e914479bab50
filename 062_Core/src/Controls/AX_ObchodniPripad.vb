''' <summary>
''' Vazba na obchodni pripad (PRIPADY): cislo a datum vybraneho pripadu s tlacitky vybrat a zrusit.
''' Zalozit ani otevrit pripad odtud nelze, dokud Core nema rozhrani k oknum obchodnich pripadu;
''' View_AddButton a View_EditButton se proto jen pamatuji.
''' </summary>
Public Class AX_ObchodniPripad
    Inherits UserControl

    Public Enum AXFormat
        Classic = 0
        Souvislý = 1
        LabelLink = 1
        Full = 2
        Popup = 3
        LabeButtons = 4
        [ReadOnly] = 5
        CisloNazev = 6
        CC_TT = 7
        OnlyButtons = LabeButtons
        Text = 8
        Text_Cislo = 9
        StandartxP3only = 10
        ' Jak ho jmenuje editor polozky ceniny (009).
        Spares = Classic
    End Enum

    Friend WithEvents LblPripad As New Ixleza.Controls.ILabel With {.Dock = DockStyle.Fill, .Text = "<není>"}
    Friend WithEvents BtnGet As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "..."}
    Friend WithEvents btnClear As New Ixleza.Controls.IStandardButton With {.Dock = DockStyle.Right, .Width = 24, .Text = "X"}

    Private iIDPripad As Integer = -1
    Private iReadOnly As Boolean

    ''' <summary>Uzivatel vybral (nebo zrusil, ID -1) obchodni pripad.</summary>
    Public Event SelectPripad(ByVal ID As Integer)

    Public Sub New()
        Controls.Add(LblPripad)
        Controls.Add(btnClear)
        Controls.Add(BtnGet)
        Height = 22
    End Sub

    Public Property Format As AXFormat
    ''' <summary>Partner, jehoz pripady se nabizeji; -1 vsichni.</summary>
    Public Property IDKontakt As Integer = -1
    Public Property View_AddButton As Boolean
    Public Property View_EditButton As Boolean

    Public Property View_GetButton As Boolean
        Get
            Return BtnGet.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnGet.Visible = value
        End Set
    End Property
    Public Property View_ClearButton As Boolean
        Get
            Return btnClear.Visible
        End Get
        Set(ByVal value As Boolean)
            btnClear.Visible = value
        End Set
    End Property
    Public Property BackColor_Label As Color
        Get
            Return LblPripad.BackColor
        End Get
        Set(ByVal value As Color)
            LblPripad.BackColor = value
        End Set
    End Property
    Public Property ForeColor_Label As Color
        Get
            Return LblPripad.ForeColor
        End Get
        Set(ByVal value As Color)
            LblPripad.ForeColor = value
        End Set
    End Property
    Public Property IsReadOnly As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value
            Nacist()
        End Set
    End Property

    ''' <summary>ID vybraneho pripadu; -1 (i 0) zadny.</summary>
    Public Property IDPripad As Integer
        Get
            Return iIDPripad
        End Get
        Set(ByVal value As Integer)
            iIDPripad = If(value < 1, -1, value)
            Nacist()
        End Set
    End Property

    Private Sub Nacist()
        LblPripad.Text = "<není>"
        If iIDPripad > 0 Then
            Dim Cislo As Object = NETCore.Database.Scalar("SELECT Cislo FROM PRIPADY WHERE ID=@ID", "@ID", iIDPripad)
            If Cislo Is Nothing Then iIDPripad = -1 Else LblPripad.Text = Trim(Cislo & "")
        End If
        btnClear.Enabled = iIDPripad > 0 And Not iReadOnly
        BtnGet.Enabled = Not iReadOnly
    End Sub

    ''' <summary>Nabidne pripady partnera IDKontakt (vsechny, je-li -1).</summary>
    Private Sub BtnGet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGet.Click
        Dim ID As Integer = AX_Doklad.VyberRadek("Výběr obchodního případu", 420, NETCore.Database.Tabulka("SELECT ID, Cislo, Datum FROM PRIPADY WHERE @IDKontakt=-1 OR ID_Kontakt=@IDKontakt ORDER BY Datum DESC", "@IDKontakt", IDKontakt))
        If ID = -1 Then Return
        IDPripad = ID
        RaiseEvent SelectPripad(iIDPripad)
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        IDPripad = -1
        RaiseEvent SelectPripad(-1)
    End Sub
End Class
