' Dialog for viewing and changing the Kurz_DPH rate of one DOKLADY row. The constructor stores the
' row ID before calling Nacist, which loads the rate into both numeric boxes and fills the
' currency list with the row's ID_Mena_Cizi preselected. Saving happens only in FormClosing when
' DialogResult is OK. ValidateForm must pass first, or closing is cancelled and the dialog stays
' open.
Imports Ixleza.Controls
Imports Core
Public Class Tools_ZmenaKurzuDPH


    Sub New(ByVal IDDoklad As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.iIDDoklad = IDDoklad


        ' Content initialization :
        Nacist()
    End Sub

    ''' <summary>
    ''' Stays -1 until the constructor sets it, which must happen before Nacist because both SQL
    ''' statements are built from it.
    ''' </summary>
    Private iIDDoklad As Integer = -1



#Region "DATA"
    Private Sub Nacist()
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            Dim cmd As New SqlClient.SqlCommand("SELECT Kurz_DPH,ID_Mena_Cizi FROM DOKLADY with (nolock) WHERE ID=" & iIDDoklad, NETCore.Database.Connection)
            dr = cmd.ExecuteReader
            ' If no row matches, the controls keep their designer values and no error is shown.
            If dr.Read Then
                ' Appending an empty string turns a DBNull into text before cSysnum converts it.
                nmKurzPuvodni.Value = NETCore.Database.cSysnum(dr("Kurz_DPH") & "")
                ' Both boxes start equal, so OK without edits writes back the same rate.
                nmKurzNovy.Value = NETCore.Database.cSysnum(dr("Kurz_DPH") & "")
                ' Val turns an empty currency ID into 0.
                NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 1, CInt(Val(dr("ID_Mena_Cizi") & "")), False, " ", Core.CoreOld.enums_CntrSortType.Key, Core.CoreOld.enums_CntrSortOrder.Asc)
            End If
            NETCore.Database.Close(dr, cmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes the reader when an exception skipped the Close call above.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try
    End Sub

    Private Sub Ulozit()
        Application.DoEvents()
        ' DoEvents lets the wait cursor repaint before the blocking update.
        Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try


            Dim lm As New SqlClient.SqlCommand("UPDATE DOKLADY SET Kurz_DPH=" & NETCore.Database.cSQLnum(CDbl(nmKurzNovy.Value)) & " WHERE ID=" & iIDDoklad, NETCore.Database.Connection)
            lm.ExecuteNonQuery()
            NETCore.Database.Close(lm)

        Catch ex As Exception
            ' Errors end here, so the caller still lets the form close after a failed update.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try
        Application.DoEvents()
        ' Reset after the Try, so the cursor is restored even when the update fails.
        Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

#End Region


#Region "EVENTS"



    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Close raises FormClosing, which saves only because DialogResult is OK.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


#End Region

#Region "VALIDACE"
    Private Function ValidateForm() As Boolean

        ' Rejects zero and negative rates, so 0 shows message 942 and returns False.
        If nmKurzNovy.Value <= 0 Then
            UI.MsgboxTranslated(Translator.LocalizedString(942), MsgBoxStyle.Exclamation)
            Return False
        End If
        Return True
    End Function
#End Region
    Private Sub Tools_ZmenaKurzu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any other DialogResult closes without validating or saving.
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    e.Cancel = True
                End If
        End Select
    End Sub


End Class
