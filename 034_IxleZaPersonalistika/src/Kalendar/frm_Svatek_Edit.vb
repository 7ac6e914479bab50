' Edits whether one calendar date is a holiday, and under what name, by writing straight to the
' KALENDAR_Svatky table. The constructor stores the date and the Yearbook, then sets up the
' caption and fields. The OK handler compares the Yearbook's current holiday for that day with the
' checkbox and name box. From that it chooses one INSERT, DELETE or UPDATE, or no write at all.
' The form returns OK only after a write.
Imports Ixleza.Controls
Imports Core.NETCore

Namespace Kalendar
Public Class frm_Svatek_Edit
    Private _ID As Long
    Private _Style As Byte
    Private _year As Integer
    Private _month As Integer
    Private _day As Integer
    ''' <summary>
    ''' Holiday lookups on this Yearbook pass only month and day, so the stored year never affects
    ''' whether the date already counts as a holiday.
    ''' </summary>
    Private _dts As Yearbook

#Region "PUBLIC PART"
    Public Sub New(ByVal Style As Byte, ByVal IDSvatek As Long, ByVal Rok As Integer, ByVal Mesic As Integer, ByVal Den As Integer, ByVal dts As Yearbook)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Init(Style, IDSvatek, Rok, Mesic, Den, dts)
        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region ' PUBLIC PART

#Region "INIT"
    ''' <summary>
    ''' Init part
    ''' </summary>
    Private Overloads Sub Init(ByVal Style As Byte, ByVal IDSvatek As Long, ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer, ByVal dts As Yearbook)
        _ID = IDSvatek
        _Style = Style
        _year = Year
        _month = Month
        _day = Day
        _dts = dts
        ' The date is appended as day.month.year with no zero padding, the same text format later
        ' written to Datum.
        Me.Text = Text & " " & Day & "." & Month & "." & Year

        ' Cancel is the default so that closing the form any way other than a completed write
        ' tells the caller nothing changed.
        Me.DialogResult = DialogResult.Cancel

        ' Only Style 0 prefills the date and existing holiday name; other styles leave the fields
        ' as designed.
        Select Case Style
            Case 0
                tDatum.Text = Day & "." & Month & "." & Year
                If _dts.IsDateHoliday(_month, _day).IsHoliday = True Then tName.Text = _dts.IsDateHoliday(_month, _day).Holiday.Name
        End Select
    End Sub
#End Region ' INIT


#Region "EVENTS"
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A checked holiday with a blank or whitespace-only name is rejected before any database
        ' work.
        If chckSvatek.Checked And tName.Text.Trim = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(500), MsgBoxStyle.Information, "Svátky", "")
            tName.Select()
            Exit Sub
        End If

        Dim adp As SqlClient.SqlDataAdapter
        Dim idSvatek As Integer
        ' A mismatch between the stored holiday state and the checkbox means add or remove; a
        ' match means at most a rename.
        If _dts.IsDateHoliday(_month, _day).IsHoliday <> chckSvatek.Checked Then
            If _dts.IsDateHoliday(_month, _day).IsHoliday = False Then
                'INSERT
                idSvatek = Database.NewID("KALENDAR_Svatky")
                ' The new row takes its ID from Database.NewID and always gets IDSvatek -1; only
                ' the name is passed as a parameter.
                adp = New SqlClient.SqlDataAdapter("INSERT INTO KALENDAR_Svatky(ID,IDSvatek,Nazev,Rok,Mesic,Den,Datum) VALUES (" & idSvatek & ", -1, @Nazev, " & _year & ", " & _month & ", " & _day & ", '" & _day & "." & _month & "." & _year & "')", Database.Connection)
                adp.SelectCommand.Parameters.AddWithValue("@Nazev", tName.Text)
                adp.SelectCommand.ExecuteNonQuery()
                adp.Dispose()
                adp = Nothing

                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                'DELETE
                adp = New SqlClient.SqlDataAdapter("DELETE FROM KALENDAR_Svatky WHERE ID = " & _dts.IsDateHoliday(_month, _day).Holiday.ID, Database.Connection)
                adp.SelectCommand.ExecuteNonQuery()
                adp.Dispose()
                adp = Nothing

                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Else
            ' An update runs only when a holiday exists and its name differs from the text box;
            ' otherwise the dialog ends as Cancel.
            If _dts.IsDateHoliday(_month, _day).IsHoliday And Not _dts.IsDateHoliday(_month, _day).Holiday.Name = tName.Text Then
                'UPDATE
                adp = New SqlClient.SqlDataAdapter("UPDATE KALENDAR_Svatky SET Nazev = @Nazev WHERE ID = " & _dts.IsDateHoliday(_month, _day).Holiday.ID, Database.Connection)
                adp.SelectCommand.Parameters.AddWithValue("@Nazev", tName.Text)
                adp.SelectCommand.ExecuteNonQuery()
                adp.Dispose()
                adp = Nothing

                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                Me.DialogResult = DialogResult.Cancel
                Me.Close()
            End If
        End If
    End Sub
    Private Sub chckSvatek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chckSvatek.CheckedChanged
        ' The name box is editable only while the date is marked as a holiday.
        tName.Enabled = chckSvatek.Checked
    End Sub
#End Region ' EVENTS
End Class
End Namespace
