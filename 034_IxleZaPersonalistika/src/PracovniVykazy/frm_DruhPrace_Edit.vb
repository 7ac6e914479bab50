' A dialog for adding to or editing one row of PRACOVNIVYKAZY_DruhPrace: a name, an optional work
' time window with an optional break inside it, and an interruption flag. The constructor records
' the style and row ID, and in edit style it fills the controls from the database. On OK, IsOK
' checks each enabled time field and may rewrite it into "H:MM" form. GetTimeInt then turns those
' texts into comparable numbers to check the windows' order. After that, the next Poradi value is
' computed and an UPDATE keyed by the stored ID is run. The checkbox handlers switch the time
' inputs on and off, and DialogResult stays Cancel unless the save completes.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore
Imports Infragistics.Win.UltraWinToolbars

Namespace PracovniVykazy
Public Class frm_DruhPrace_Edit

    ''' <summary>
    ''' Row key used both for loading in edit style and as the WHERE target of the save.
    ''' </summary>
    Private _ID As Long
    ''' <summary>
    ''' Takes 0, 1 or 2 per the Select Case in Init; only 1 loads data.
    ''' </summary>
    Private _Style As Byte

    Public Sub New(ByVal Style As Byte, ByVal ID As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must follow InitializeComponent because Init writes into the designer-created controls.
        Init(Style, ID)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Init(ByVal Style As Byte, ByVal ID As Long)

        _ID = ID
        _Style = Style
        ' Default result, so closing the form any other way reports Cancel to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Select Case Style
            Case 0  'Add

            Case 1  'Edit
                ' Rows(0) below assumes a row with this ID exists; with no row, the indexing
                ' throws.
                Dim da As New SqlDataAdapter("SELECT * FROM PRACOVNIVYKAZY_DruhPrace WHERE ID = " & _ID, Database.Connection)
                Dim ds As New DataSet
                da.Fill(ds)
                Database.Close(da)
                With ds.Tables(0).Rows(0)
                    tName.Text = .Item("Nazev")
                    chckPrace.Checked = .Item("JePrace")
                    ' Time texts are read only when their flag is set, matching the save, which
                    ' stores empty strings for sections that are switched off.
                    If .Item("JePrace") Then
                        tPraceOd.Text = .Item("PdOd")
                        tPraceDo.Text = .Item("PdDo")
                        chckPrestavka.Checked = .Item("JePrestavka")
                        If .Item("JePrestavka") Then
                            tPrestOd.Text = .Item("PrOd")
                            tPrestDo.Text = .Item("PrDo")
                        End If
                    End If
                    ' The interruption flag is loaded regardless of the work flag.
                    chckPreruseni.Checked = .Item("JePreruseni")
                End With
            Case 2  'Copy

        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' A name that is empty or only whitespace blocks saving.
        If tName.Text.Trim = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(502), MsgBoxStyle.Information, "Druh práce", "")
            tName.Select()
            Exit Sub
        End If

        If chckPrace.Checked Then
            ' IsOK can append ":00" to a bare hour, so the GetTimeInt calls below always see the
            ' normalized text.
            If Not IsOK(tPraceOd, "Začátek práce") Then Exit Sub
            If Not IsOK(tPraceDo, "Konec práce") Then Exit Sub
            ' The comparison is strict, so a window such as 8:00 to 8:00 is rejected.
            If GetTimeInt(tPraceOd) >= GetTimeInt(tPraceDo) Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(503), MsgBoxStyle.Information, "Druh práce", "")
                tName.Select()
                Exit Sub
            End If
            If chckPrestavka.Checked Then
                If Not IsOK(tPrestOd, "Začátek přestávky") Then Exit Sub
                If Not IsOK(tPrestDo, "Konec přestávky") Then Exit Sub
                If GetTimeInt(tPrestOd) >= GetTimeInt(tPrestDo) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(504), MsgBoxStyle.Information, "Druh práce", "")
                    tName.Select()
                    Exit Sub
                End If

                ' The break must start strictly after work starts and end strictly before work
                ' ends; for work 6:00–14:00, a break 6:00–6:30 fails here.
                If GetTimeInt(tPraceOd) >= GetTimeInt(tPrestOd) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(505), MsgBoxStyle.Information, "Druh práce", "")
                    tName.Select()
                    Exit Sub
                End If

                If GetTimeInt(tPraceDo) <= GetTimeInt(tPrestDo) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(506), MsgBoxStyle.Information, "Druh práce", "")
                    tName.Select()
                    Exit Sub
                End If

            End If
        End If
        ' Computes the highest non-null Poradi plus one, or 1 when none exists; a maximum of 7
        ' gives 8. This runs on every save, so the edited row receives a new Poradi each time.
        Dim da As New SqlDataAdapter("SELECT Poradi FROM PRACOVNIVYKAZY_DruhPrace WHERE Poradi IS NOT NULL ORDER BY Poradi DESC", Database.Connection)
        Dim ds As New DataSet
        da.Fill(ds)
        Database.Close(da)
        Dim P As Integer
        If ds.Tables(0).Rows.Count > 0 Then
            P = ds.Tables(0).Rows(0).Item(0) + 1
        Else
            P = 1
        End If

        ' In every style the statement is an UPDATE of the row with _ID. Checked * 1 follows VB
        ' Boolean conversion and yields the text -1 or 0, while JePrestavka is written as a
        ' literal 1 or 0 through IIf. Nabizet is always set to 1.
        da = New SqlDataAdapter("UPDATE PRACOVNIVYKAZY_DruhPrace SET Nazev = @Nazev, " & _
                                     "JePrace = " & chckPrace.Checked * 1 & ", " & _
                                     "PdOd = @PdOd, PdDo = @PdDo, " & _
                                     IIf(chckPrace.Checked And chckPrestavka.Checked, "JePrestavka = 1, ", "JePrestavka = 0, ") & _
                                     "PrOd = @PrOd, PrDo = @PrDo, " & _
                                     "Poradi = " & P & ", " & _
                                     "Nabizet = " & 1 & ", " & _
                                     "JePreruseni = " & chckPreruseni.Checked * 1 & " " & _
                                     "WHERE ID = " & _ID, Database.Connection)
        ' Name and time texts are bound as parameters, and unchecked sections are stored as empty
        ' strings.
        da.SelectCommand.Parameters.AddWithValue("@Nazev", tName.Text)
        da.SelectCommand.Parameters.AddWithValue("@PdOd", If(chckPrace.Checked, tPraceOd.Text.Trim, ""))
        da.SelectCommand.Parameters.AddWithValue("@PdDo", If(chckPrace.Checked, tPraceDo.Text.Trim, ""))
        da.SelectCommand.Parameters.AddWithValue("@PrOd", If(chckPrace.Checked And chckPrestavka.Checked, tPrestOd.Text.Trim, ""))
        da.SelectCommand.Parameters.AddWithValue("@PrDo", If(chckPrace.Checked And chckPrestavka.Checked, tPrestDo.Text.Trim, ""))
        ' The UPDATE runs directly through the adapter's SelectCommand, with no Fill.
        da.SelectCommand.ExecuteNonQuery()
        Database.Close(da)


        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub chckPrace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chckPrace.CheckedChanged

        Dim x As Boolean = chckPrace.Checked
        Dim z As Boolean = x
        chckPrestavka.Enabled = x
        tPraceDo.Enabled = x
        tPraceOd.Enabled = x
        Label2.Enabled = x
        Label3.Enabled = x
        ' Makes z equal x And chckPrestavka.Checked, so the break inputs are enabled only when
        ' both boxes are checked.
        If x And Not chckPrestavka.Checked Then z = False
        tPrestDo.Enabled = z
        tPrestOd.Enabled = z
        Label4.Enabled = z
        Label5.Enabled = z
    End Sub

    Private Sub chckPrestavka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chckPrestavka.CheckedChanged

        ' Follows only the break checkbox; when work is switched off, the work handler is what
        ' disables these inputs.
        tPrestDo.Enabled = chckPrestavka.Checked
        tPrestOd.Enabled = chckPrestavka.Checked
        Label4.Enabled = chckPrestavka.Checked
        Label5.Enabled = chckPrestavka.Checked

    End Sub

    ''' <summary>
    ''' Accepts "H" or "H:MM" text, shows a message and selects the field on the first failure.
    ''' MustBeFilled defaults to True, and every call here uses that default.
    ''' </summary>
    Private Function IsOK(ByVal obj As Ixleza.Controls.ITextEditor, ByVal Name As String, Optional ByVal MustBeFilled As Boolean = True) As Boolean

        If obj.Text.Trim = "" And MustBeFilled Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(507), MsgBoxStyle.Exclamation, "Úkolový list", "")
            obj.Select()
            obj.SelectAll()
            Return False
        ElseIf obj.Text.Trim = "" And Not MustBeFilled Then
            Return True
        End If
        ' More than one colon gives an upper bound above 1 and is rejected next.
        Dim a() As String = Split(obj.Text, ":")

        If UBound(a) > 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(508), MsgBoxStyle.Exclamation, "Úkolový list", "")
            obj.Select()
            obj.SelectAll()
            Return False
        End If
        If Not IsNumeric(a(0).Trim) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(509), MsgBoxStyle.Exclamation, "Úkolový list", "")
            obj.Select()
            obj.SelectAll()
            Return False
        End If
        ' The trimmed strings are compared with numbers after VB numeric conversion, so the hour
        ' must fall within 0–23.
        If a(0).Trim < 0 Or a(0).Trim > 23 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(510), MsgBoxStyle.Exclamation, "Úkolový list", "")
            obj.Select()
            obj.SelectAll()
            Return False
        End If
        If UBound(a) = 1 Then
            If Not IsNumeric(a(1).Trim) Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(511), MsgBoxStyle.Exclamation, "Úkolový list", "")
                obj.Select()
                obj.SelectAll()
                Return False
            End If
            ' Minutes need exactly two characters: "8:5" is rejected and "8:05" passes.
            If a(1).Trim.Length <> 2 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(512), MsgBoxStyle.Exclamation, "Úkolový list", "")
                obj.Select()
                obj.SelectAll()
                Return False
            End If
            If a(1).Trim < 0 Or a(1).Trim > 59 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(513), MsgBoxStyle.Exclamation, "Úkolový list", "")
                obj.Select()
                obj.SelectAll()
                Return False
            End If
        Else
            ' Writes a bare hour back as H:00, so "8" becomes "8:00" in the control itself.
            obj.Text = obj.Text & ":00"
        End If

        Return True
    End Function

    ''' <summary>
    ''' Encodes a time as hours*256+minutes, so 8:30 becomes 2078 and 9:00 becomes 2304. Because
    ''' valid minutes stay below 256, numeric order matches time order. It relies on IsOK having run
    ''' first.
    ''' </summary>
    Private Function GetTimeInt(ByVal obj As Ixleza.Controls.ITextEditor) As Integer
        Dim a() As String = Split(obj.Text, ":")
        If UBound(a) = 1 Then
            Return (CInt(a(0)) * 256) + CInt(a(1))
        Else
            Return (CInt(a(0)) * 256)
        End If
    End Function


End Class
End Namespace
