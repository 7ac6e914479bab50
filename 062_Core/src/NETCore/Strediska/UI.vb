Namespace NETCore.Strediska
''' <summary>
''' Vyber strediska (PROVOZOVNY_CIS_Strediska) v combo boxu.
''' </summary>
Public Class UI

    ''' <summary>
    ''' Naplni combo strediska (hodnota ID, text cislo a nazev) a vybere IDStredisko (jinak prvni). S
    ''' PrazdnaPolozka je na zacatku polozka s hodnotou -1 a textem TextPrazdne (napr. "všechny").
    ''' </summary>
    Public Shared Sub FillListOfStrediska(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDStredisko As Integer, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "")
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim cm As New SqlCommand("SELECT ID, Number, Nazev FROM PROVOZOVNY_CIS_Strediska ORDER BY Number, Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(Trim(rd("Number") & "") & " " & Trim(rd("Nazev") & "")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDStredisko
        ' Neni-li IDStredisko v seznamu (majetek bez strediska), zustane vybrana prvni polozka: volajici ctou SelectedItem bez kontroly.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' ID vsech stredisek (PROVOZOVNY_CIS_Strediska) v poradi cisla a nazvu.
    ''' </summary>
    Public Shared Function BranchList() As List(Of Integer)
        Dim Result As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT ID FROM PROVOZOVNY_CIS_Strediska ORDER BY Number, Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Result.Add(CInt(rd("ID")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Vyber strediska v dialogu (predvybrane IDStredisko); vraci ID vybraneho strediska, nebo -1,
    ''' kdyz uzivatel volbu zrusi.
    ''' </summary>
    Public Shared Function GetList(ByVal IDStredisko As Integer) As Integer
        Using frm As New Form With {.Text = "Středisko", .Size = New Size(360, 110), .StartPosition = FormStartPosition.CenterParent}
            Dim Cbo As New Infragistics.Win.UltraWinEditors.UltraComboEditor With {.Name = "CboStredisko", .Dock = DockStyle.Top}
            Dim btnOK As New Button With {.Name = "BtnOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            frm.Controls.Add(Cbo) : frm.Controls.Add(btnOK) : frm.AcceptButton = btnOK
            FillListOfStrediska(Cbo, IDStredisko)
            If frm.ShowDialog <> DialogResult.OK OrElse Cbo.Value Is Nothing Then Return -1
            Return CInt(Cbo.Value)
        End Using
    End Function

    ''' <summary>Barevna schemata stredisek (PROVOZOVNY_CIS_Strediska.ColorScheme), jimiz se hlavni okno odlisi podle strediska.</summary>
    Public Enum BranchColorSchemes
        CSch_HGreenCyan = 0
        CSch_Blue = 1
        CSch_VioletDark = 2
        CSch_Green = 3
        CSch_Red = 4
        CSch_VioletPink = 5
        CSch_Ocean = 6
        CSch_Orange = 7
    End Enum

    ''' <summary>Barvy hlavicky (dve barvy prechodu a pisma) a oddelovacu menu pro schema strediska.</summary>
    Public Class BranchColorSchemeInfo
        Public Property Scheme As BranchColorSchemes = BranchColorSchemes.CSch_Blue
        Public Property BgColor1 As Color
        Public Property BgColor2 As Color
        Public Property FoColor As Color
        Public Property SplitterBg1 As Color
        Public Property SplitterBg2 As Color
    End Class

    ''' <summary>Schema strediska IDStredisko; nenastavene nebo nezname = modre.</summary>
    Public Shared Function BranchScheme(ByVal IDStredisko As Integer) As BranchColorSchemeInfo
        Dim Info As New BranchColorSchemeInfo
        Dim Hodnota As Object = Database.Scalar("SELECT ColorScheme FROM PROVOZOVNY_CIS_Strediska WHERE ID=@ID", "@ID", IDStredisko)
        If Hodnota IsNot Nothing AndAlso Not IsDBNull(Hodnota) AndAlso [Enum].IsDefined(GetType(BranchColorSchemes), CInt(Hodnota)) Then Info.Scheme = CType(CInt(Hodnota), BranchColorSchemes)
        Dim Zaklad As Color
        Select Case Info.Scheme
            Case BranchColorSchemes.CSch_HGreenCyan : Zaklad = Color.FromArgb(0, 150, 136)
            Case BranchColorSchemes.CSch_VioletDark : Zaklad = Color.FromArgb(74, 35, 90)
            Case BranchColorSchemes.CSch_Green : Zaklad = Color.FromArgb(46, 125, 50)
            Case BranchColorSchemes.CSch_Red : Zaklad = Color.FromArgb(183, 28, 28)
            Case BranchColorSchemes.CSch_VioletPink : Zaklad = Color.FromArgb(136, 14, 79)
            Case BranchColorSchemes.CSch_Ocean : Zaklad = Color.FromArgb(1, 87, 155)
            Case BranchColorSchemes.CSch_Orange : Zaklad = Color.FromArgb(230, 81, 0)
            Case Else : Zaklad = Color.FromArgb(21, 101, 192)
        End Select
        Info.BgColor1 = Zaklad
        Info.BgColor2 = ControlPaint.Dark(Zaklad)
        Info.FoColor = Color.White
        Info.SplitterBg1 = ControlPaint.Light(Zaklad)
        Info.SplitterBg2 = Zaklad
        Return Info
    End Function
End Class
End Namespace
