' Shows one Intrastat report, chosen by the ID given to the constructor, and exports its items to
' a semicolon-separated CSV file. Nacist fills the header labels and hands the report ID and
' movement type to the item control. The export handler groups the report's items in SQL, writes
' one line per group, and stamps the report with the current user and server time. It then calls
' Nacist again so the labels show that stamp.
Imports Core.NETCore.Intrastat.Enums
Imports Core.NETCore.Database
Imports Core.NETCore.UI

Public Class FDIntrastatReport

    ''' <summary>
    ''' Stays -1 until the constructor stores the real report ID, which every query here uses.
    ''' </summary>
    Dim iID As Integer = -1

    Public Sub New(ByVal ID As Integer)
        Me.InitializeComponent()
        Me.iID = ID
        ' Puts the item control in front so no other control hides it.
        CtlIntrastatReportItems1.BringToFront()
        Nacist()
    End Sub

    ''' <summary>
    ''' If no report row matches iID, the labels keep their designer text and the item control is
    ''' not loaded.
    ''' </summary>
    Private Sub Nacist()

        Dim CMD As New SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader = Nothing
        CMD.Connection = Core.NETCore.Database.Connection
        Try
            CMD.CommandText = ("SELECT * FROM INTRASTAT_Report WHERE ID=" & Me.iID)
            DR = CMD.ExecuteReader
            If DR.Read Then
                ' The "#00" format pads the month to two digits, so Mesic 3 is shown as "03" after
                ' the year and dot.
                lblObdobi.Text = DR("Rok") & "." & Format(DR("Mesic"), "#00")
                ' Any IDTyp other than MovementTypes.Import is shown as "Vývoz zboží".
                lblTypHlaseni.Text = IIf(DR("IDTyp") = MovementTypes.Import, "Dovoz zboží", "Vývoz zboží")
                lblSestaveno.Text = cStringDate(DR("SestavenoDatum"), "dd.MM.yyyy HH:mm", "") & " - " & Core.NETCore.Users.User.JmenoUzivatele(DR("SestavenoIDUzivatel"), "")
                lblOdeslano.Text = cStringDate(DR("OdeslanoDatum"), "dd.MM.yyyy HH:mm", "") & " - " & Core.NETCore.Users.User.JmenoUzivatele(DR("OdeslanoIDUzivatel"), "")

                ' Appending "" before Val makes a null IDTyp become 0 rather than throw.
                CtlIntrastatReportItems1.Nacist(Me.iID, Val(DR("IDTyp") & ""))
            End If

            DR.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' The reader and command are closed here even when loading throws.
            Core.NETCore.Database.Close(DR, CMD)
        End Try
    End Sub

    Private Sub FDIntrastatReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Runs when the base form raises OnExportForm.
    ''' </summary>
    Private Sub FDIntrastatReport_OnExportForm() Handles Me.OnExportForm

        Dim CMD As New SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader = Nothing
        CMD.Connection = Core.NETCore.Database.Connection

        Dim fs1 As IO.StreamWriter = Nothing

        Try
            Dim sSouborCSV As String = ""
            Dim SFD As SaveFileDialog
            SFD = New SaveFileDialog
            SFD.FileName = "INTRASTAT_" & Format(Now(), "yyyy_dd_MM") & ".csv"
            SFD.Filter = "Soubory csv oddělené středníkem (*.csv)|*.csv"
            ' Cancelling leaves by Exit Sub before any file is opened, and the Finally block still
            ' runs with fs1 and DR left as Nothing.
            If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                sSouborCSV = SFD.FileName
            Else
                Exit Sub
            End If

            ' Passing False overwrites any existing file at the chosen path.
            fs1 = New IO.StreamWriter(sSouborCSV, False, System.Text.Encoding.UTF8)

            ' Items that match on every grouped column become one row. A summed weight above 1 is
            ' rounded to a whole number, so 12.6 becomes 13. A sum of 0.4 is left as it is. A
            ' summed value below 1 is raised to 1. Quantity is 0 when the code's unit of measure
            ' is 'ZZZ'.
            CMD.CommandText = "SELECT" _
                & "		Report.Mesic, " _
                & "			Report.Rok, " _
                & "			Items.DIC, " _
                & "			Items.Smer ," _
                & "			Items.DestinationCountry," _
                & "			'' as DestinationRegion, " _
                & "			Items.SourceCountry, " _
                & "			Items.TransactionType, " _
                & "			Items.TransportType, " _
                & "			Items.DeliveryType, " _
                & "			Items.RowType , " _
                & "			Items.CloNo," _
                & "			Items.StatSymbol, " _
                & "			'' as ProductName," _
                & "			CASE WHEN SUM(Items.ProductWeight) > 1.000 THEN ROUND(SUM(Items.ProductWeight),0,0) ELSE SUM(Items.ProductWeight) END as ProductWeight, " _
                & "			CASE WHEN Codes.UnitOfMeasure = 'ZZZ' THEN 0.0 ELSE SUM(Items.ProductQty) END as ProductQty," _
                & "			CASE WHEN SUM(Items.TotalValue) < 1.000 THEN 1.000 ELSE SUM(Items.TotalValue) END as TotalValue, " _
                & "			Items.StatValue, " _
                & "			Items.InterDesc1, " _
                & "			Items.InterDesc2" _
                & " FROM" _
                & "		INTRASTAT_Report Report with (nolock) " _
                & "			LEFT JOIN " _
                & "			INTRASTAT_Report_Items Items with (nolock) on Items.IDReport=Report.ID" _
                & "            LEFT JOIN" _
                & "            INTRASTAT_CIS_Codes Codes on Codes.ID = Items.CloNo" _
                & " WHERE" _
                & "		Report.ID=" & iID _
                & " GROUP BY" _
                & "	Report.Mesic, " _
                & "			Report.Rok, " _
                & "			Items.DIC, " _
                & "			Items.Smer ," _
                & "			Items.DestinationCountry," _
                & "			Items.SourceCountry, " _
                & "			Items.TransactionType, " _
                & "			Items.TransportType, " _
                & "			Items.DeliveryType, " _
                & "			Items.RowType , " _
                & "			Items.CloNo," _
                & "			Items.StatSymbol, " _
                & "			Items.StatValue, " _
                & "			Items.InterDesc1, " _
                & "			Items.InterDesc2," _
                & "            Codes.UnitOfMeasure "
            DR = CMD.ExecuteReader

            Dim sTmp As String
            ' No header line is written, so each CSV line is one data row of 20 fields.
            While DR.Read
                sTmp = ""
                sTmp = sTmp & Trim(DR("Mesic") & "") & ";" 'Mesic
                sTmp = sTmp & Trim(DR("Rok") & "") & ";" 'Rok
                sTmp = sTmp & Trim(DR("DIC") & "") & ";" 'DIC
                sTmp = sTmp & Trim(DR("Smer") & "") & ";" 'Smer
                sTmp = sTmp & Trim(DR("DestinationCountry") & "") & ";" 'DestinationCountry
                sTmp = sTmp & Trim(DR("DestinationRegion") & "") & ";" 'DestinationRegion
                sTmp = sTmp & Trim(DR("SourceCountry") & "") & ";" 'SourceCountry
                sTmp = sTmp & Trim(DR("TransactionType") & "") & ";" 'TransactionType
                sTmp = sTmp & Trim(DR("TransportType") & "") & ";" 'TransportType
                sTmp = sTmp & Trim(DR("DeliveryType") & "") & ";" 'DeliveryType
                sTmp = sTmp & Trim(DR("RowType") & "") & ";" 'RowType
                sTmp = sTmp & Trim(DR("CloNo") & "") & ";" 'CloNo
                ' StatSymbol values below 1, including empty ones, are written as an empty field.
                sTmp = sTmp & IIf(Val(DR("StatSymbol") & "") < 1, "", Trim(DR("StatSymbol") & "")) & ";" 'StatSymbol
                sTmp = sTmp & Trim(DR("ProductName") & "") & ";" 'ProductName
                ' Format uses the current culture, so a comma separator is swapped for a dot. A
                ' weight of 13 is written as "13.000".
                sTmp = sTmp & Replace(Format(DR("ProductWeight"), "#0.000"), ",", ".") & ";" 'ProductWeight
                sTmp = sTmp & Replace(Format(DR("ProductQty"), "#0.000"), ",", ".") & ";" 'ProductQty
                ' "#0" writes the value with no decimals, so 1.6 becomes "2".
                sTmp = sTmp & Format(DR("TotalValue"), "#0") & ";" 'TotalValue
                ' A StatValue that is not positive, or is empty, is written as "0".
                sTmp = sTmp & IIf(Val(DR("StatValue") & "") > 0, Val(DR("StatValue") & ""), "0") & ";" 'StatValue
                sTmp = sTmp & Trim(DR("InterDesc1") & "") & ";" 'InterDesc1
                sTmp = sTmp & Trim(DR("InterDesc2") & "") & "" 'InterDesc2
                fs1.WriteLine(sTmp)
            End While
            fs1.Close()
            DR.Close()

            ' The sent stamp is written only after the file has been closed. An error while
            ' writing jumps to the Catch block and skips this update.
            CMD.CommandText = ("" _
            & "UPDATE" _
            & "		INTRASTAT_Report SET" _
            & "		OdeslanoIDUzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
            & "			OdeslanoDatum= GetDAte() WHERE" _
            & "		ID=" & Me.iID)
            CMD.ExecuteNonQuery()

            ' Reloading refreshes the sent date and user in the labels.
            Nacist()
            MsgBox("Export uložen do: " & sSouborCSV, MsgBoxStyle.Information)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            If fs1 IsNot Nothing Then fs1.Dispose()
            Core.NETCore.Database.Close(DR, CMD)
        End Try


    End Sub

End Class
