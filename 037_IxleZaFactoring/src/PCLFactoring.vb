' Creates and opens factoring documents through the IxlezaInterface_Factoring contract. Add gets a
' new ID from Database.NewID, fills that DOKLADY row with defaults from the current session and
' the global output config, then shows a Factoring form for it. Open shows the form for an
' existing ID. Both follow one display rule: embedded in the main window if the user's setting
' asks for it, otherwise placed according to the active form.
Imports Core
Imports Core.NETCore.Doklady.Ostatni
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports System.Windows.Forms

Public Class PCLFactoring
    Implements IxlezaInterface_Factoring


    ''' <summary>
    ''' Every read builds a new instance, so callers share no state through it.
    ''' </summary>
    Public Shared ReadOnly Property GetNew As PCLFactoring
        Get
            Return New PCLFactoring
        End Get
    End Property


    Public Function Add() As Integer Implements IxlezaInterface_Factoring.Add
        'jako u dodaci list se založí do tabulky Doklady prázdný doklad....
        Dim ID_Doklady As Integer = Database.NewID("DOKLADY")

        Dim Cislo_Interni As String = DocumentSeries.Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, DocumentSeries.Enums.DocumentType.Factoring)
        ' The statement updates rather than inserts, so a DOKLADY row with ID_Doklady must already
        ' exist. Rounding style and type come from the global output config, each read with -1.
        Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET Cislo_Interni=@Cislo_Interni, Cislo_Dokladu='', ID_TypDokladu=5, ID_DruhDokladu=15559, ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", Datum_Vytvoreni=getdate(), Je_Uhrazeno=0, ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ", ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ", Datum=getdate(), Datum_Splatnost=getdate(), Zaokrouhleni_Styl=" & CInt(Core.Config.[Global].Documents.Output.O().RoundStyle(-1)) & ", Zaokrouhleni_Typ=" & CInt(Core.Config.[Global].Documents.Output.O().RoundType(-1)) & " where ID=" & ID_Doklady, Database.Connection)
        ' A null temporary series is stored as an empty string, so Cislo_Interni is never NULL
        ' here.
        cmd.Parameters.AddWithValue("@Cislo_Interni", If(Cislo_Interni, ""))
        cmd.ExecuteNonQuery()
        Database.Close(cmd)

        ' True is passed for the newly created document, where Open passes False.
        Dim Factoring As New Factoring(ID_Doklady, True)
        If Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
            MainForm.GetNew().AddForm(Factoring)
        Else
            ' With no active form, the form opens modally without an owner. If the active form is
            ' modal, the new form is also modal and owned by it. Otherwise it opens non-modally,
            ' owned by the active form.
            If Form.ActiveForm Is Nothing Then
                Factoring.ShowDialog()
            Else
                If Form.ActiveForm.Modal Then
                    Factoring.ShowDialog(Form.ActiveForm)
                Else
                    Factoring.Show(Form.ActiveForm)
                End If
            End If
        End If
        ' In the ShowDialog branches this line runs only after the form closes; in the other
        ' branches it runs at once.
        Return ID_Doklady
    End Function

    Public Sub Open(ID As Integer) Implements IxlezaInterface_Factoring.Open
        Dim Factoring As New Factoring(ID, False)
        If Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
            MainForm.GetNew().AddForm(Factoring)
        Else
            If Form.ActiveForm Is Nothing Then
                Factoring.ShowDialog()
            Else
                If Form.ActiveForm.Modal Then
                    Factoring.ShowDialog(Form.ActiveForm)
                Else
                    Factoring.Show(Form.ActiveForm)
                End If
            End If

        End If
    End Sub

End Class
