' Writes the current internal document's accounting entries to the UCTO_Denik table through ad-hoc
' SQL commands on the shared connection. The SQL takes the document ID from iID and the date from
' the DT_Vystaveni picker. The first overload fills one journal row with a posting. The second
' overload only resynchronises dates. Errors from either overload are reported through
' ErrorHandler rather than thrown to the caller.
Imports Core.CurrentConnection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Ixleza.Controls

Partial Public Class FrmInterniDoklad
    Inherits Ixleza.Controls.IForm


#Region "      Proucování       "

    ''' <summary>
    ''' Updates the single UCTO_Denik row whose ID is returned by NewID("UCTO_Denik"). Castka goes
    ''' to both the MD and DL amount columns. The receipt, payment and order links are set to -1.
    ''' The user is recorded as mdCurrent.User.ID, and the completion time comes from the server's
    ''' GetDate().
    ''' </summary>
    Private Sub Prouctovat(ByVal IDStredisko As Integer, ByVal IDTyp As Integer, ByVal UCT_MD As String, ByVal UCT_DL As String, ByVal Castka As Double, ByVal Text As String, ByVal IDTypOperace As Integer)

        Dim cmd As New SqlCommand()
        cmd.Connection = Connection()
        Try
            Dim iSQL As String = "" & _
                    "UPDATE" & vbTab & vbTab & _
                    "UCTO_Denik SET" & vbTab & vbTab & _
                    "Datum=" & cSQLDat(DT_Vystaveni.Value) & ", " & vbTab & vbTab & vbTab & _
                    "Guid ='',  " & vbTab & vbTab & vbTab & _
                    "ID_Stredisko =" & IDStredisko & ",  " & vbTab & vbTab & vbTab & _
                    "ID_Typ =" & IDTyp & ",  " & vbTab & vbTab & vbTab & _
                    "ID_Doklad =" & iID & ",  " & vbTab & vbTab & vbTab & _
                    "ID_Prijemka =" & -1 & ",  " & vbTab & vbTab & vbTab & _
                    "ID_Uhrada =" & -1 & ",  " & vbTab & vbTab & vbTab & _
                    "ID_Zadani =" & -1 & ",  " & vbTab & vbTab & vbTab & _
                    "UCT_MD=@UCT_MD,  " & vbTab & vbTab & vbTab & _
                    "UCT_DL=@UCT_DL,  " & vbTab & vbTab & vbTab & _
                    "UCT_MD_Castka =" & cSQLnum(Castka) & ",  " & vbTab & vbTab & vbTab & _
                    "UCT_DL_Castka =" & cSQLnum(Castka) & ",  " & vbTab & vbTab & vbTab & _
                    "Text='" & CorrectSQLString(Text, 250) & "',  " & vbTab & vbTab & vbTab & _
                    "UD_Uzivatel =" & CStr(mdCurrent.User.ID) & ",  " & vbTab & vbTab & vbTab & _
                    "Datum_Vyhotoveni = GetDate(),  " & vbTab & vbTab & vbTab & _
                    "ID_TypOperace =" & IDTypOperace & "  WHERE" & vbTab & vbTab & _
                    "ID=" & NewID("UCTO_Denik")
            cmd.CommandText = iSQL
            ' A Nothing account code becomes an empty string, so each parameter always carries a
            ' value.
            cmd.Parameters.AddWithValue("@UCT_MD", If(UCT_MD, ""))
            cmd.Parameters.AddWithValue("@UCT_DL", If(UCT_DL, ""))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Failures are logged rather than rethrown, so callers cannot tell whether the row was
            ' written.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' DEPRECATED. Zastaralé proucování, řeší zatím pouze požadavek, aby při přeuložení dokladu v klientu se aktualizovalo datum
    ''' </summary>
    Private Sub Prouctovat(ByVal Datum As DateTime)

        ' Sets Datum on every journal row of document iID to the form's issue date, so re-saving
        ' keeps existing entries dated with the document.
        Dim cmd As New SqlCommand()
        cmd.Connection = Connection()
        Try
            cmd.CommandText = "UPDATE UCTO_Denik SET Datum=" & cSQLDat(DT_Vystaveni.Value) & " WHERE ID_Doklad=" & iID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

#End Region

End Class
