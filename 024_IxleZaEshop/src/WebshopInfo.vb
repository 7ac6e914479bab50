' Fills a statistics form for the web shop with turnover, visit count, distinct customers and
' order count over the date range chosen in AxFindBar1. Loading the form and each search in the
' find bar call Nacist, which runs the four queries in turn and moves the main form's progress
' indicator between them. Each query builds its own SQL from the bar's two dates, reads one
' scalar, writes it into a label and closes its command, so one failing query does not stop the
' others.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Public Class WebshopInfo

    ''' <summary>
    ''' Default range is the last month up to now. AddMonths keeps the day within the target
    ''' month: in January the start falls in December of the previous year, and on 31 March it
    ''' becomes the last day of February.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
        AxFindBar1.FilterDateTo = Now
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub Nacist()
        'Tato statistika poskytuje stručný přehled o obchodech, realizovaných přes internetový obchod.

        NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 1, "Statistika internetového obchodu...")

        GetObratCelkem()

        NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 2, "Statistika internetového obchodu...")

        GetPocetNavstev()

        NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 3, "Statistika internetového obchodu...")

        GetPocetZakazniku()

        NETCore.UserInterface.MainForm.GetNew.RaiseProgress(5, 5, "Statistika internetového obchodu...")

        GetPocetObjednavek()

        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()


    End Sub

    ''' <summary>
    ''' Counts every visit row whose login time lies inside the range, from 00:00:01 on the start
    ''' day to 23:59:59 on the end day. Both dates are written as dd.MM.yyyy text inside the SQL.
    ''' </summary>
    Private Sub GetPocetNavstev()
        Dim cmd As New IxlezaSQLCommand
        Try
            cmd.CommandText = "SELECT Count(ID) AS CID FROM (SELECT ID FROM SHOP_Visits WHERE Datum_LogIn>='" & Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:01' and Datum_LogIn<='" & Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59') SHOP_Visits "
            ' Appending an empty string turns a Nothing scalar into text, so the label shows an
            ' empty string rather than raising an error.
            LblPocetNavstev.Text = Trim(cmd.ExecuteScalar & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        Finally
            ' The command is closed here whether the query succeeded or failed.
            Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' The inner GROUP BY leaves one row per ID_Kontakt, so a contact who logged in several times
    ''' counts once. Count over the column skips a NULL group.
    ''' </summary>
    Private Sub GetPocetZakazniku()
        Dim cmd As New IxlezaSQLCommand
        Try
            cmd.CommandText = "SELECT Count(ID_Kontakt) as CID_Kontakt from (SELECT ID_Kontakt FROM SHOP_Visits WHERE Datum_LogIn>='" & Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:01' and Datum_LogIn<='" & Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' GROUP BY ID_Kontakt) SHOP_Visits "
            LblPocetZakazniku.Text = Trim(cmd.ExecuteScalar & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        Finally
            Database.Close(cmd)
        End Try
    End Sub


    ''' <summary>
    ''' Counts orders in the range, keeping only rows whose ID_Uzivatel is -55.
    ''' </summary>
    Private Sub GetPocetObjednavek()
        Dim cmd As New IxlezaSQLCommand
        Try
            cmd.CommandText = "SELECT Count(ID) as CID from (SELECT ID, ID_Uzivatel FROM OBJEDNAVKY WHERE Datum>='" & Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:01' AND Datum<='" & Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59') OBJEDNAVKY where ID_Uzivatel=-55"
            LblPocetObjednavek.Text = Trim(cmd.ExecuteScalar & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the discounted line totals of the range's orders. Both grouping keys are fixed by
    ''' HAVING, so at most one row comes back. ExecuteScalar reads only its first column, Obrat.
    ''' </summary>
    Private Sub GetObratCelkem()
        Dim cmd As New IxlezaSQLCommand
        Try
            cmd.CommandText = vbCrLf & " SELECT         SUM(OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve) AS Obrat, " & vbCrLf & _
                              "                0.0 AS Zisk " & vbCrLf & _
                              " FROM           (SELECT * FROM OBJEDNAVKY WHERE Datum>='" & Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:01' AND Datum<='" & Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' ) OBJEDNAVKY " & vbCrLf & _
                              "                INNER JOIN " & vbCrLf & _
                              "                OBJEDNAVKY_Polozky ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & vbCrLf & _
                              " GROUP BY       OBJEDNAVKY.ID_Typ, OBJEDNAVKY.ID_Uzivatel " & vbCrLf & _
                              " HAVING         (OBJEDNAVKY.ID_Uzivatel=-55) AND (OBJEDNAVKY.ID_Typ=1) "

            Dim dbl As Double = Database.cSysnum(CStr(cmd.ExecuteScalar & ""))

            ' Zero gets fixed text so the label shows 0.00 with the main currency code.
            If dbl = 0 Then

                LblObrat.Text = "0.00,- " & Ciselniky.Ciselnik.GetItem(Setting.SettingForMenaKurz.HlavniObchodniMena, 2)
            Else

                ' The format groups thousands with spaces. For example, 1234567.5 becomes 1 234
                ' 567, then the culture's decimal separator and 50.
                LblObrat.Text = Format(dbl, "# ### ##0.00") & ",- " & Ciselniky.Ciselnik.GetItem(Setting.SettingForMenaKurz.HlavniObchodniMena, 2)

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        Finally
            Database.Close(cmd)
        End Try
    End Sub

    Private Sub WebshopInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Nacist()
    End Sub

    ''' <summary>
    ''' Each search in the find bar reloads all four figures with the new dates.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Private Sub AxFindBar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxFindBar1.Load

    End Sub
End Class
