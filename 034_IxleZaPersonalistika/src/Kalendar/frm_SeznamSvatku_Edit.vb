' Edits one row of KALENDAR_SeznamSvatku, which holds a name, a month and a day. The constructor
' passes the mode and record ID to Init, which stores them and, in mode 1, fills the text boxes
' from the database. The OK handler checks the three fields in order, stopping at the first
' failure and focusing that field. It then writes the values back to the row with the stored ID
' and closes the form with an OK result.
Imports Ixleza.Controls

Namespace Kalendar
Public Class frm_SeznamSvatku_Edit
    Private _ID As Long
    Private _Style As Byte

    Sub New(ByVal Style As Byte, ByVal IDSvatek As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Init(Style, IDSvatek)
    End Sub

    Private Sub Init(ByVal Style As Byte, ByVal IDSvatek As Long)
        Me._ID = IDSvatek
        Me._Style = Style
        ' Starts as Cancel so that any close other than a successful OK tells the caller nothing
        ' was saved.
        Me.DialogResult = DialogResult.Cancel

        ' Only style 1 loads data; style 0 and any other value leave the fields as the designer
        ' set them.
        Select Case Style
            Case 0
            Case 1
                Me.Fill()
        End Select
    End Sub

    Private Sub Fill()
        Dim cmd1 As New SqlClient.SqlDataAdapter("SELECT * FROM KALENDAR_SeznamSvatku WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        Dim ds1 As New DataSet
        cmd1.Fill(ds1)

        ' Expects the ID to match a row, since Rows(0) throws on an empty result; appending ""
        ' turns a DBNull name into empty text.
        With ds1.Tables(0).Rows(0)
            tName.Text = .Item("Nazev") & ""
            tMesic.Text = .Item("Mesic").ToString
            tDen.Text = .Item("Den").ToString
        End With

        ds1.Dispose()
        ds1 = Nothing
        cmd1.Dispose()
        cmd1 = Nothing
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tName.Text = "" Then
            UI.MsgboxTranslated(Translator.LocalizedString(494), MsgBoxStyle.Information Or vbOKOnly, "Svátky", "")
            tName.Select()
            Exit Sub
        End If

        If Not IsNumeric(tMesic.Text) Then
            UI.MsgboxTranslated(Translator.LocalizedString(495), MsgBoxStyle.Information Or vbOKOnly, "Svátky", "")
            tMesic.Select()
            tMesic.SelectAll()
            Exit Sub
        End If

        ' Accepts only whole months 1 to 12: "3.5" rounds to 4, which differs from 3.5, so it is
        ' rejected.
        If tMesic.Text < 1 Or tMesic.Text > 12 _
        Or Not Convert.ToDouble(Decimal.Round(CDec(tMesic.Text), 0)) = CDbl(tMesic.Text) Then
            UI.MsgboxTranslated(Translator.LocalizedString(496), MsgBoxStyle.Information Or vbOKOnly, "Svátky", "")
            tMesic.Select()
            tMesic.SelectAll()
            Exit Sub
        End If

        If Not IsNumeric(tDen.Text) Then
            UI.MsgboxTranslated(Translator.LocalizedString(497), MsgBoxStyle.Information Or vbOKOnly, "Svátky", "")
            tDen.Select()
            tDen.SelectAll()
            Exit Sub
        End If

        ' Day is checked only against 1 to 31, not against the month, so day 31 in month 2 passes.
        If tDen.Text < 1 Or tDen.Text > 31 _
        Or Not Convert.ToDouble(Decimal.Round(CDec(tDen.Text), 0)) = CDbl(tDen.Text) Then
            UI.MsgboxTranslated(Translator.LocalizedString(498), MsgBoxStyle.Information Or vbOKOnly, "Svátky", "")
            tDen.Select()
            tDen.SelectAll()
            Exit Sub
        End If

        Dim cmd As New SqlClient.SqlDataAdapter("UPDATE KALENDAR_SeznamSvatku " & _
                                                "SET Nazev = @Nazev, " & _
                                                "Mesic = @Mesic, " & _
                                                "Den = @Den " & _
                                                "WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        cmd.SelectCommand.Parameters.AddWithValue("@Nazev", Me.tName.Text)
        ' CInt here is reached only after the checks above, so the text is already a whole number
        ' in range.
        cmd.SelectCommand.Parameters.AddWithValue("@Mesic", CInt(Me.tMesic.Text))
        cmd.SelectCommand.Parameters.AddWithValue("@Den", CInt(Me.tDen.Text))
        cmd.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

        ' Set only after the UPDATE has run, so OK tells the caller the row was written.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
