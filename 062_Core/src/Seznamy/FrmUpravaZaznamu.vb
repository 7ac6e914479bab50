Imports Ixleza.Controls

''' <summary>
''' Dialog úprav jednoho záznamu seznamu Core: pod sebou popsaná pole (text, číslo, datum, volba,
''' výběr ze seznamu), tlačítka OK a Storno. Kontrola dostane dialog a vrátí text chyby; s chybou
''' dialog zůstane otevřený a chybu ukáže (LblChyba).
''' </summary>
Public Class FrmUpravaZaznamu
    Inherits IForm

    Private ReadOnly Pole As New Dictionary(Of String, Control)
    Private ReadOnly Panel As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
    Private ReadOnly LblChyba As New Label With {.Name = "LblChyba", .Dock = DockStyle.Bottom, .Height = 20, .ForeColor = Color.Red}
    Private WithEvents BtnOK As New IStandardButton With {.Name = "BtnOK", .Text = "OK", .Width = 90}
    Private WithEvents BtnStorno As New IStandardButton With {.Name = "BtnStorno", .Text = "Storno", .Width = 90}

    ''' <summary>Vrací text chyby, nebo "" když lze uložit.</summary>
    Public Property Kontrola As Func(Of FrmUpravaZaznamu, String)

    Public Sub New(ByVal Nadpis As String)
        MyBase.New()
        Text = Nadpis
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        Size = New Size(460, 320)
        Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 140))
        Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Dim Dole As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
        Dole.Controls.Add(BtnStorno)
        Dole.Controls.Add(BtnOK)
        Controls.Add(Panel)
        Controls.Add(LblChyba)
        Controls.Add(Dole)
        AcceptButton = BtnOK
        CancelButton = BtnStorno
    End Sub

#Region "Pole"
    Private Sub Pridat(ByVal Klic As String, ByVal Popis As String, ByVal c As Control)
        c.Dock = DockStyle.Fill
        Panel.Controls.Add(New Label With {.Text = Popis, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft})
        Panel.Controls.Add(c)
        Pole(Klic) = c
    End Sub

    Public Sub PridatText(ByVal Klic As String, ByVal Popis As String, ByVal Hodnota As Object, Optional ByVal MaxDelka As Integer = 0)
        Dim t As New TextBox With {.Name = "Txt" & Klic, .Text = Hodnota & ""}
        If MaxDelka > 0 Then t.MaxLength = MaxDelka
        Pridat(Klic, Popis, t)
    End Sub

    Public Sub PridatCislo(ByVal Klic As String, ByVal Popis As String, ByVal Hodnota As Object, Optional ByVal Desetinna As Integer = 0)
        Dim n As New NumericUpDown With {.Name = "Num" & Klic, .DecimalPlaces = Desetinna, .Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue, .ThousandsSeparator = True}
        If Hodnota IsNot Nothing AndAlso Not IsDBNull(Hodnota) Then n.Value = CDec(Hodnota)
        Pridat(Klic, Popis, n)
    End Sub

    Public Sub PridatDatum(ByVal Klic As String, ByVal Popis As String, ByVal Hodnota As Object)
        Dim d As New DateTimePicker With {.Name = "Dte" & Klic, .Format = DateTimePickerFormat.Short}
        If Hodnota IsNot Nothing AndAlso Not IsDBNull(Hodnota) Then d.Value = CDate(Hodnota)
        Pridat(Klic, Popis, d)
    End Sub

    Public Sub PridatVolbu(ByVal Klic As String, ByVal Popis As String, ByVal Hodnota As Boolean)
        Pridat(Klic, Popis, New CheckBox With {.Name = "Chk" & Klic, .Checked = Hodnota})
    End Sub

    ''' <summary>Výběr jedné z položek (ID - text); hodnotou pole je ID vybrané položky.</summary>
    Public Sub PridatVyber(ByVal Klic As String, ByVal Popis As String, ByVal Polozky As Dictionary(Of Integer, String), ByVal Hodnota As Object)
        Dim c As New ComboBox With {.Name = "Cbo" & Klic, .DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Value", .ValueMember = "Key"}
        For Each p As KeyValuePair(Of Integer, String) In Polozky
            c.Items.Add(p)
            If Hodnota IsNot Nothing AndAlso Not IsDBNull(Hodnota) AndAlso p.Key = CInt(Hodnota) Then c.SelectedIndex = c.Items.Count - 1
        Next
        If c.SelectedIndex < 0 AndAlso c.Items.Count > 0 Then c.SelectedIndex = 0
        Pridat(Klic, Popis, c)
    End Sub

    ''' <summary>Hodnota pole: text (oříznutý), Decimal, Date, Boolean nebo ID vybrané položky (-1 bez výběru).</summary>
    Public Function Hodnota(ByVal Klic As String) As Object
        Dim c As Control = Pole(Klic)
        If TypeOf c Is NumericUpDown Then Return DirectCast(c, NumericUpDown).Value
        If TypeOf c Is DateTimePicker Then Return DirectCast(c, DateTimePicker).Value.Date
        If TypeOf c Is CheckBox Then Return DirectCast(c, CheckBox).Checked
        If TypeOf c Is ComboBox Then
            Dim v As Object = DirectCast(c, ComboBox).SelectedItem
            If v Is Nothing Then Return -1
            Return DirectCast(v, KeyValuePair(Of Integer, String)).Key
        End If
        Return Trim(c.Text)
    End Function
#End Region

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Dim Chyba As String = ""
        If Kontrola IsNot Nothing Then Chyba = Kontrola(Me)
        LblChyba.Text = Chyba
        If Chyba = "" Then DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>Ukáže dialog; True po OK.</summary>
    Public Function Potvrdit() As Boolean
        Return ShowDialog() = DialogResult.OK
    End Function

End Class
