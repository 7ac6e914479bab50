' Shows the description and statistics flag of the receipt type chosen in CboDruhPrijmu, reading
' both from DOKLADY_CIS_Druh_Prijmu by the selected item's DataValue. The constructor fills the
' combo, shows the labels for the initial selection, then sets Loaded so later value changes
' refresh the labels through ShowDesc.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI
Imports Core.NETCore.Database
Imports Core.NETCore.Warehouse

Public Class Get_DruhPrijmu

    ''' <summary>
    ''' Stays False while the constructor fills the combo, so any ValueChanged raised then is
    ''' ignored, and ShowDesc runs once explicitly afterwards.
    ''' </summary>
    Dim Loaded As Boolean = False

    Public Sub New()

        ' Navkaldame pro inicializaci View 

        MyBase.New()

        Me.InitializeComponent()

        Core.NETCore.Warehouse.UI.FillListOfDruhPrijmu(CboDruhPrijmu, -1, False)

        ShowDesc()

        Loaded = True

    End Sub

    Private Sub CboDruhVydeje_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDruhPrijmu.ValueChanged

        If Loaded Then ShowDesc()

    End Sub

    Private Sub ShowDesc()

        Dim ovol As Integer

        If CboDruhPrijmu.SelectedItem Is Nothing Then
            LblStatist.Text = "---"
            LblPopis.Text = "---"
            Exit Sub
        End If

        Try

            Dim Cmd As New SqlCommand("SELECT Popis,Statistiky from DOKLADY_CIS_Druh_Prijmu with (nolock) where ID=@ID", Core.NETCore.Database.Connection)
            Cmd.Parameters.AddWithValue("@ID", CboDruhPrijmu.SelectedItem.DataValue)
            Dim DR As SqlDataReader = Cmd.ExecuteReader

            If DR.Read Then

                LblPopis.Text = Trim(DR("Popis") & "")

                ' A NULL Statistiky becomes "" and Val gives 0, so only a stored 1 picks string
                ' 1134; for example 1 gives 1134, while NULL or 0 gives 1135.
                ovol = Val(DR("Statistiky") & "")
                If ovol = 1 Then
                    LblStatist.Text = Translator.LocalizedString(1134)
                Else
                    LblStatist.Text = Translator.LocalizedString(1135)
                End If

            Else

                LblStatist.Text = "---"
                LblPopis.Text = "---"

            End If

            Core.NETCore.Database.Close(DR, Cmd)

        Catch ex As System.Exception
            Ixleza.Controls.UI.MsgErrTranslated(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub


End Class
