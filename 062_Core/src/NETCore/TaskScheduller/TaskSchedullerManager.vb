Namespace NETCore.TaskScheduller
''' <summary>
''' Spousteni naplanovanych uloh (GLOBAL_Tasks) rucne: podle IDTaskType spusti ulohu, kterou
''' sestaveni obsahuje (automat EDI typu 5 TI_EDIAutomatedImport, fakturaci licenci typu 110 TI_Licence);
''' ostatni typy zde obsluhu nemaji a oznami to.
''' </summary>
Public Class TaskSchedullerManager
    Public Const TypSupplierPriceStatistics As Integer = 120

    Public Sub RunTaskSet(ByVal ID As Integer, ByVal Silent As Boolean)
        Dim cm As New SqlCommand("SELECT isnull(IDTaskType,0) FROM GLOBAL_Tasks WHERE ID=@ID", Database.Connection)
        Dim Typ As Integer
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Typ = CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
        If Typ = TypSupplierPriceStatistics Then
            Call New TI_SupplierPriceStatistics().RunTask()
        ElseIf Typ = enums_TypyUkolu.tt_EDI Then
            Call New TI_EDIAutomatedImport().RunTask(ID)
        ElseIf Typ = enums_TypyUkolu.tt_Licence Then
            Call New TI_Licence().RunTask(ID)
        ElseIf Not Silent Then
            Ixleza.Controls.UI.MsgboxTranslated("Úloha typu " & Typ & " se v tomto sestavení nespouští.", MsgBoxStyle.Information)
        End If
    End Sub
End Class
End Namespace
