Imports System.Globalization

''' <summary>
''' Dialog pro upravu jednoho zaznamu seznamu (SeznamTabulkyForm): pro kazde pole popisek a
''' ovladac podle typu (text, cislo, datum, ano/ne, vyber ze seznamu, heslo). Ovladac nese jmeno
''' klice sveho pole. Hodnoty vraci Upravit, nebo Nothing, kdyz uzivatel dialog zrusi. Kontrola
''' dostane dialog a vrati text chyby; s chybou dialog zustane otevreny a chybu ukaze (LblChyba).
''' </summary>
Public Class EditorZaznamu
    Inherits Form

    Public Enum TypPole
        Text
        Cislo
        Datum
        AnoNe
        Vyber
        Heslo
    End Enum

    ''' <summary>
    ''' Upravovane pole: Klic je sloupec dotazu seznamu i jmeno ovladace; u Vyber je Seznam dotaz
    ''' vracejici ID a text polozky, nebo Polozky pevny seznam ID - text; Povinne vybere bez hodnoty
    ''' prvni polozku. MaxDelka omezuje text.
    ''' </summary>
    Public Class Pole
        Public Property Klic As String
        Public Property Popisek As String
        Public Property Typ As TypPole
        Public Property Seznam As String
        Public Property Polozky As IDictionary(Of Integer, String)
        Public Property Povinne As Boolean
        Public Property MaxDelka As Integer

        Public Sub New(ByVal Klic As String, ByVal Popisek As String, Optional ByVal Typ As TypPole = TypPole.Text, Optional ByVal Seznam As String = "")
            Me.Klic = Klic
            Me.Popisek = Popisek
            Me.Typ = Typ
            Me.Seznam = Seznam
        End Sub
    End Class

    Private ReadOnly iPole As List(Of Pole)
    Private ReadOnly iPuvodni As IDictionary(Of String, Object)
    Private ReadOnly Ovladace As New Dictionary(Of String, Control)
    Private ReadOnly LblChyba As New Label With {.Name = "LblChyba", .ForeColor = Color.Red, .AutoSize = True}
    Private WithEvents BtnOK As New Button With {.Name = "BtnOK", .Text = "OK"}

    ''' <summary>Vraci text chyby, nebo "" kdyz lze ulozit.</summary>
    Public Property Kontrola As Func(Of EditorZaznamu, String)

    Public Sub New(ByVal Titulek As String, ByVal Pole As List(Of Pole), ByVal Hodnoty As IDictionary(Of String, Object))
        iPole = Pole
        iPuvodni = Hodnoty
        Text = Titulek
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        ShowInTaskbar = False
        Dim y As Integer = 12
        For Each p As Pole In Pole
            Controls.Add(New Label With {.Text = p.Popisek, .Location = New Point(12, y + 3), .AutoSize = True})
            Dim c As Control
            Select Case p.Typ
                Case TypPole.Datum
                    c = New DateTimePicker With {.Format = DateTimePickerFormat.Short}
                Case TypPole.AnoNe
                    c = New CheckBox
                Case TypPole.Vyber
                    Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                    If p.Polozky IsNot Nothing Then
                        cb.DataSource = p.Polozky.ToList()
                        cb.ValueMember = "Key"
                        cb.DisplayMember = "Value"
                    Else
                        Dim da As New SqlDataAdapter(p.Seznam, NETCore.Database.Connection)
                        Dim dt As New DataTable
                        da.Fill(dt)
                        NETCore.Database.Close(da)
                        cb.DataSource = dt
                        cb.ValueMember = dt.Columns(0).ColumnName
                        cb.DisplayMember = dt.Columns(1).ColumnName
                    End If
                    c = cb
                Case Else
                    c = New TextBox With {.UseSystemPasswordChar = (p.Typ = TypPole.Heslo)}
                    If p.MaxDelka > 0 Then CType(c, TextBox).MaxLength = p.MaxDelka
            End Select
            c.Name = p.Klic
            c.SetBounds(150, y, 230, 20)
            Controls.Add(c)
            Ovladace(p.Klic) = c
            y += 28
        Next
        LblChyba.Location = New Point(12, y + 3)
        y += 22
        Dim storno As New Button With {.Name = "BtnStorno", .Text = "Storno", .DialogResult = DialogResult.Cancel}
        BtnOK.SetBounds(224, y + 6, 75, 23)
        storno.SetBounds(305, y + 6, 75, 23)
        Controls.AddRange(New Control() {LblChyba, BtnOK, storno})
        AcceptButton = BtnOK
        CancelButton = storno
        ClientSize = New Size(392, y + 40)
    End Sub

    ''' <summary>
    ''' Puvodni hodnoty se do ovladacu vkladaji az zde: vyber ze seznamu ma polozky az s vazbou dat.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        For Each p As Pole In iPole
            Dim c As Control = Ovladace(p.Klic)
            Dim v As Object = Nothing
            If iPuvodni IsNot Nothing AndAlso iPuvodni.ContainsKey(p.Klic) Then v = iPuvodni(p.Klic)
            If v Is Nothing OrElse IsDBNull(v) Then
                If p.Typ = TypPole.Vyber Then CType(c, ComboBox).SelectedIndex = If(p.Povinne AndAlso CType(c, ComboBox).Items.Count > 0, 0, -1)
                Continue For
            End If
            Select Case p.Typ
                Case TypPole.Datum : CType(c, DateTimePicker).Value = CDate(v)
                Case TypPole.AnoNe : CType(c, CheckBox).Checked = Val(v & "") <> 0 OrElse (TypeOf v Is Boolean AndAlso CBool(v))
                Case TypPole.Vyber : CType(c, ComboBox).SelectedValue = v
                Case TypPole.Cislo : c.Text = CDec(v).ToString(CultureInfo.CurrentCulture)
                Case TypPole.Heslo
                Case Else : c.Text = CStr(v)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Hodnoty poli: prazdny text a cislo a nevybrana polozka jsou DBNull, ano/ne 1 nebo 0, heslo
    ''' tak, jak je napsano.
    ''' </summary>
    Public ReadOnly Property Hodnoty As Dictionary(Of String, Object)
        Get
            Dim h As New Dictionary(Of String, Object)
            For Each p As Pole In iPole
                Dim c As Control = Ovladace(p.Klic)
                Select Case p.Typ
                    Case TypPole.Datum : h(p.Klic) = CType(c, DateTimePicker).Value.Date
                    Case TypPole.AnoNe : h(p.Klic) = If(CType(c, CheckBox).Checked, 1, 0)
                    Case TypPole.Vyber : h(p.Klic) = If(CType(c, ComboBox).SelectedValue, DBNull.Value)
                    Case TypPole.Cislo : h(p.Klic) = Cislo(c.Text)
                    Case TypPole.Heslo : h(p.Klic) = c.Text
                    Case Else : h(p.Klic) = If(c.Text.Trim = "", DBNull.Value, CObj(c.Text.Trim))
                End Select
            Next
            Return h
        End Get
    End Property

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Dim Chyba As String = ""
        If Kontrola IsNot Nothing Then Chyba = Kontrola(Me)
        LblChyba.Text = Chyba
        If Chyba = "" Then DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Cislo s desetinnou carkou i teckou; prazdny nebo necitelny text je DBNull.</summary>
    Private Shared Function Cislo(ByVal Text As String) As Object
        Dim d As Decimal
        If Decimal.TryParse(Text.Trim.Replace(" ", "").Replace(",", "."), NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Return d
        Return DBNull.Value
    End Function

    ''' <summary>Ukaze dialog; vraci hodnoty poli, nebo Nothing, kdyz jej uzivatel zrusil.</summary>
    Public Shared Function Upravit(ByVal Owner As IWin32Window, ByVal Titulek As String, ByVal Pole As List(Of Pole), ByVal Hodnoty As IDictionary(Of String, Object)) As Dictionary(Of String, Object)
        Using f As New EditorZaznamu(Titulek, Pole, Hodnoty)
            If f.ShowDialog(Owner) <> DialogResult.OK Then Return Nothing
            Return f.Hodnoty
        End Using
    End Function

End Class
