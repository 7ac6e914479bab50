' Queues report print jobs by inserting rows into two spooler tables, and looks up a report's
' stored default printer. One table takes printer, copies, quality and paper-source settings plus
' user and centre IDs. The other takes a virtual server name with a copy count. Each method builds
' its own SqlCommand on Database.Connection and passes it to Database.Close when done. The enums
' carry explicit numeric values that the methods here do not read.
Namespace Print
Public Class Print


    Enum Quality
        Vysoka = 1
        Nizka = 2
        Stredni = 3
        Koncept = 4
    End Enum

    Enum DataPodavace
        JakoText = 1
        JakoInteger = 2
    End Enum

    Enum QryType
        Cislo = 1
        Text = 2
        Datum = 3

        Vychozi = 9
        Testovaci = -99
    End Enum

    ''' <summary>
    ''' Queues a report by inserting one row into OBROLIN_PrintSpooler with Printed='0' and the
    ''' server's GetDate(). idUzivatel is -55 when the caller omits it. Returns False only when
    ''' something in the Try block throws.
    ''' </summary>
    Public Shared Function PrintOnServer(ByVal cDocID As Integer, ByVal cDocName As String, ByVal cQry As String, ByVal cQry2 As String, ByVal cQry3 As String, ByVal cQry4 As String, ByVal cQry5 As String, ByVal cPrinter As String, ByVal cPrinterCopies As String, ByVal cPrinterQuality As String, ByVal cPrinterPaperSource As String, ByVal IDStredisko As Integer, Optional ByVal idUzivatel As Integer = -55) As Boolean
        Dim com As SqlClient.SqlCommand
        Dim res As Boolean
        Try
            ' Document ID, user ID and IDStredisko are concatenated in as integer text. The name
            ' goes through Database.CorrectSQLString with 80 before being quoted. The query
            ' strings and printer settings travel as parameters instead.
            com = New SqlClient.SqlCommand("INSERT INTO    OBROLIN_PrintSpooler            (           ID_Report,            ReportName,            ReportQry,            ReportPrinter,            ReportCopies,            ReportQuality,            ReportPaperSource,            ID_Uzivatel,            Datum,           Printed,            ReportQry2,            ReportQry3,            ReportQry4,            ReportQry5, ID_Stredisko            ) SELECT                      " & cDocID & ",            '" & Database.CorrectSQLString(cDocName, 80) & "',            @Qry,            @Printer,            @Copies,            @Quality,            @PaperSource,            " & idUzivatel & ",            GetDate() ,           '0',            @Qry2,            @Qry3,            @Qry4,            @Qry5, " & IDStredisko, Database.Connection)
            ' Appending an empty string turns a Nothing argument into "", so every parameter below
            ' gets a String value.
            com.Parameters.AddWithValue("@Qry", cQry & "")
            com.Parameters.AddWithValue("@Printer", cPrinter & "")
            com.Parameters.AddWithValue("@Copies", cPrinterCopies & "")
            com.Parameters.AddWithValue("@Quality", cPrinterQuality & "")
            com.Parameters.AddWithValue("@PaperSource", cPrinterPaperSource & "")
            com.Parameters.AddWithValue("@Qry2", cQry2 & "")
            com.Parameters.AddWithValue("@Qry3", cQry3 & "")
            com.Parameters.AddWithValue("@Qry4", cQry4 & "")
            com.Parameters.AddWithValue("@Qry5", cQry5 & "")
            If com.ExecuteNonQuery > 0 Then res = True Else res = False
            Database.Close(com)
            com = Nothing
            ' The spooled event is raised once the insert ran without throwing, whatever row count
            ' ExecuteNonQuery reported.
            Events.UI.AddEvent(InterfaceDefinition.Enums.Events.NETPRINT_DocumnetSpooled)
        Catch
            res = False
            ' com is tested because the exception may come from the SqlCommand constructor, before
            ' any command exists.
            If com IsNot Nothing Then Database.Close(com)
            ' Exit Function leaves the implicit return value at its default, False.
            Exit Function
        End Try
        Return True
    End Function

    Public Shared Function PrintOnVirtualServer(ByVal cDocID As Integer, ByVal cDocName As String, ByVal cQry As String, ByVal cQry2 As String, ByVal cQry3 As String, ByVal cQry4 As String, ByVal cQry5 As String, ByVal cCopies As Integer, ByVal cVirtualServer As String) As Boolean
        Dim com As SqlClient.SqlCommand
        Dim res As Boolean
        Try
            ' Startpage and EndPage are written as 0 and Copies is concatenated as integer text;
            ' the virtual server name is a parameter.
            com = New SqlClient.SqlCommand("INSERT INTO OBROLIN_PrintSpooler_Virtual (IDReport, Name, Qry, Qry2, Qry3, Qry4, Qry5, Copies, Startpage, EndPage, VirtualServer) SELECT            " & cDocID & ",            '" & Database.CorrectSQLString(cDocName, 80) & "',            @Qry,            @Qry2,            @Qry3,            @Qry4,            @Qry5,            " & cCopies & ", 0, 0,            @VirtualServer ", Database.Connection)
            com.Parameters.AddWithValue("@Qry", cQry & "")
            com.Parameters.AddWithValue("@Qry2", cQry2 & "")
            com.Parameters.AddWithValue("@Qry3", cQry3 & "")
            com.Parameters.AddWithValue("@Qry4", cQry4 & "")
            com.Parameters.AddWithValue("@Qry5", cQry5 & "")
            com.Parameters.AddWithValue("@VirtualServer", cVirtualServer & "")
            If com.ExecuteNonQuery > 0 Then res = True Else res = False
            ' Returning from inside Try still runs the Finally block, so the command is closed on
            ' success as well as on failure.
            Return True
        Catch
            res = False
            ' Exit Function returns the default False, and the Finally block still closes the
            ' command.
            Exit Function
        Finally
            Database.Close(com)
        End Try
        Return True
    End Function

    Public Shared Function GetDefaultPrinter(ByVal DocID As String) As String

        Dim com As SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader
        Dim res As String
        Try
            com = New SqlClient.SqlCommand("SELECT Default_Printer from PRINT_Report where ID=@ID", Database.Connection)
            com.Parameters.AddWithValue("@ID", DocID)
            rd = com.ExecuteReader()
            If rd.Read Then
                ' Appending "" makes a NULL Default_Printer give an empty string before Trim, so a
                ' report with no default yields "".
                res = Trim(rd("Default_Printer") & "")
            Else
                res = ""
            End If
            rd.Close()
        Catch
            ' Failures also come back as an empty string, so callers see the same result as for a
            ' report without a default printer.
            res = ""
        Finally
            Database.Close(rd, com)
        End Try
        Return res

    End Function

End Class
End Namespace
