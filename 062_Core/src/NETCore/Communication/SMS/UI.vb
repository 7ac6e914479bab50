' Builds a small SMS dialog in code, fills in the number from the partner's contact list, and on
' confirmation writes the text as a row in SMS_Fronta instead of sending it. Both commands run on
' the shared Database.Connection, and each is closed in a Finally block.
Namespace NETCore.Communication.SMS
''' <summary>
''' Odeslani SMS partnerovi: okno s cislem (mobil ze seznamu kontaktu partnera) a textem; zprava
''' se zapise do fronty SMS_Fronta, kterou odesila SMS brana.
''' </summary>
Public Class UI
    Public Shared Sub SendMessage(ByVal IDKontakt As Integer)
        Using f As New Form With {.Text = "SMS", .Width = 380, .Height = 220, .StartPosition = FormStartPosition.CenterParent}
            Dim txtCislo As New TextBox With {.Name = "txtCislo", .Dock = DockStyle.Top}
            ' MaxLength stops typing at 160 characters; the text is later stored as typed, without
            ' trimming.
            Dim txtText As New TextBox With {.Name = "txtText", .Dock = DockStyle.Fill, .Multiline = True, .MaxLength = 160}
            Dim ok As New Button With {.Name = "btnOdeslat", .Text = "Odeslat", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            f.Controls.Add(txtText) : f.Controls.Add(txtCislo) : f.Controls.Add(ok)
            ' Takes the contact entry with the lowest ID whose content has no @, which skips
            ' e-mail addresses. When nothing matches, ExecuteScalar gives Nothing and the number
            ' box starts empty.
            Dim cm As New SqlCommand("SELECT TOP 1 ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu WHERE KontaktID=@ID AND ObsahKontaktu NOT LIKE '%@%' ORDER BY ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDKontakt)
                txtCislo.Text = Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
            ' Cancel, closing the window, or text that is blank after trimming ends here without
            ' queuing; only the text is required, and the number is stored trimmed as typed.
            If f.ShowDialog <> DialogResult.OK OrElse Trim(txtText.Text) = "" Then Exit Sub
            cm = New SqlCommand("INSERT INTO SMS_Fronta (IDKontakt, Cislo, Text, Datum) VALUES (@ID, @C, @T, getdate())", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDKontakt)
                cm.Parameters.AddWithValue("@C", Trim(txtCislo.Text))
                cm.Parameters.AddWithValue("@T", txtText.Text)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Using
    End Sub
End Class
End Namespace
