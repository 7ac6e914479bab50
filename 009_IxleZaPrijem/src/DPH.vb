' Shows a received document's VAT breakdown as one grid row per VAT rate, and reports the
' document's overall sums through the ValueChanged event. Nacist stores the document and currency
' ids and looks up the currency codes. It then builds a grouped query over DOKLADY_Polozky and
' binds the result to Grd. Typ decides whether that query sums the plain amount columns or the
' _Cizi ones, so Typ must be set before Nacist runs. Nacist2 reloads the grid with the currency
' ids kept from the last Nacist call, then sums both amount sets in one query and raises
' ValueChanged. Grd_InitializeLayout styles the bound columns by name and adds sum summaries under
' the base, tax and total columns.
Imports Ixleza.Controls.GUI.Components.GridControl
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.UI

Partial Public Class DPH

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "TypZobrazeni"
    ''' <summary>
    ''' Selects the amount columns Nacist groups: Tuzemske uses Cena_Celkem_PoSleve and
    ''' Cena_Celkem_DPH, Zahranicni uses their _Cizi counterparts.
    ''' </summary>
    Public Enum TypZobrazeni
        Tuzemske = 1
        Zahranicni = 2
    End Enum
#End Region

#Region "ValueChanged"
    ''' <summary>
    ''' Raised only by Nacist2, and always with both the plain and the _Cizi sums, whatever Typ is
    ''' set to.
    ''' </summary>
    Public Event ValueChanged(ByVal Zaklad As Double, ByVal DPH As Double, ByVal Celkem As Double, ByVal ZakladCizi As Double, ByVal DPHCizi As Double, ByVal CelkemCizi As Double)
#End Region

#Region "Property"
    ''' <summary>
    ''' Read only while Nacist builds its query, so changing Typ after loading leaves the grid
    ''' unchanged until Nacist or Nacist2 runs again.
    ''' </summary>
    Dim iTypZobrazeni As TypZobrazeni = TypZobrazeni.Tuzemske

    Public Property Typ() As TypZobrazeni
        Get
            Return iTypZobrazeni
        End Get
        Set(ByVal value As TypZobrazeni)
            iTypZobrazeni = value
        End Set
    End Property

#End Region


    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' Nacist2 passes these stored ids back into Nacist, so they stay -1 until Nacist has been
    ''' called at least once.
    ''' </summary>
    Dim iIDMena As Integer = -1
    Dim iIDMenaCizi As Integer = -1


    Dim Loaded As Boolean = False

    Public Overloads Sub Nacist(ByVal IDDoklad As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal TypPolozek As Doklady.Prijate.Enums.TypZobrazeniPolozek)

        iIDDoklad = IDDoklad
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi


        Try
            ' The currency codes end up in the Mena column of every grid row. If(param, "") turns
            ' a Nothing result into an empty string so each parameter still has a value.
            Dim param As String = Ciselniky.Ciselnik.GetItem(iIDMena, Ciselniky.Ciselnik.e_DB.Mena_Kod)
            Dim paramCizi As String = Ciselniky.Ciselnik.GetItem(iIDMenaCizi, Ciselniky.Ciselnik.e_DB.Mena_Kod)

            Dim sql As String = ""

            ' Any Typ value other than the two enum members leaves sql empty, so executing the
            ' command throws and control moves to the Catch.
            Select Case iTypZobrazeni
                Case Is = TypZobrazeni.Tuzemske
                    ' One row per distinct DPHSazba, and isnull counts missing amounts as 0.
                    ' Example: two items at rate 21.0 with bases 100 and 50 and tax 21 and 10.5
                    ' give Sazba 'Sazba 21 %', Zaklad 150, Dan 31.5 and Celkem 181.5. A document
                    ' with no items gives no rows.
                    sql = "SELECT      'Sazba ' + convert(nvarchar(4),convert(int,DPHSazba)) + ' %' as Sazba , " & _
                                 "           DPHSazba , " & _
                                 "           Sum(isnull(Cena_Celkem_PoSleve,0)) as Zaklad , " & _
                                 "           Sum(isnull(Cena_Celkem_DPH,0)) as Dan, " & _
                                 "           (Sum(isnull(Cena_Celkem_PoSleve,0)) + Sum(isnull(Cena_Celkem_DPH,0))) as Celkem, " & _
                                 "           @Mena as Mena " & _
                                 "FROM       (SELECT * FROM DOKLADY_Polozky WHERE " & IIf(TypPolozek = Doklady.Prijate.Enums.TypZobrazeniPolozek.Polozky, "ID_Doklad=", "ID_DodaciList=") & "@IDDoklad) DOKLADY_Polozky " & _
                                 "GROUP BY    DPHSazba "
                ' Uses the same aliases as the domestic query, so the layout handler can find its
                ' columns by name for either type.
                Case Is = TypZobrazeni.Zahranicni
                    sql = "SELECT    'Sazba ' + convert(nvarchar(4),convert(int,DPHSazba)) + ' %' as Sazba , " & _
                                   "           DPHSazba , " & _
                                   "           Sum(isnull(Cena_Celkem_PoSleve_Cizi,0)) as Zaklad , " & _
                                   "           Sum(isnull(Cena_Celkem_DPH_Cizi,0)) as Dan, " & _
                                   "           (Sum(isnull(Cena_Celkem_PoSleve_Cizi,0)) + Sum(isnull(Cena_Celkem_DPH_Cizi,0))) as Celkem, " & _
                                   "           @MenaCizi as Mena " & _
                                   "FROM       (SELECT * FROM DOKLADY_Polozky WHERE " & IIf(TypPolozek = Doklady.Prijate.Enums.TypZobrazeniPolozek.Polozky, "ID_Doklad=", "ID_DodaciList=") & "@IDDoklad) DOKLADY_Polozky " & _
                                   "GROUP BY    DPHSazba "
            End Select

            ' Both currency parameters are always added, so whichever query text was built finds
            ' the one it uses.
            Dim cmd As New SqlClient.SqlCommand(sql, Database.Connection)
            cmd.Parameters.AddWithValue("@Mena", If(param, ""))
            cmd.Parameters.AddWithValue("@MenaCizi", If(paramCizi, ""))
            cmd.Parameters.AddWithValue("@IDDoklad", IDDoklad)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader)
            ' Binding fires Grd.InitializeLayout, which looks up Sazba, DPHSazba, Zaklad, Dan,
            ' Celkem and Mena by name, so the query aliases must keep these names.
            Grd.DataSource = dt

            Database.Close(cmd)

        Catch ex As Exception
            ' When the query fails, the error goes to ErrorHandler before DataSource is replaced,
            ' so the grid keeps showing its previous rows.
            Call ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    ' prepocet zaloh podle celkoveho zaklad DPH
    Public Sub Nacist2(ByVal IDDoklad As Integer, ByVal TypPolozek As Doklady.Prijate.Enums.TypZobrazeniPolozek)

        ' Refreshes the grid first, with the currency ids remembered from the previous Nacist, so
        ' the per-rate grid and the event sums use the same item filter.
        Call Nacist(IDDoklad, iIDMena, iIDMenaCizi, TypPolozek)

        ' No GROUP BY, so the result is a single row of document totals for both currency sets.
        ' The 0.00 + makes each column a decimal expression, and with (nolock) reads the items
        ' without taking shared locks.
        Dim cmd As New SqlClient.SqlCommand("           SELECT  " & _
                                            "            0.00 + Sum(isnull(Cena_Celkem_PoSleve,0)) as Zaklad , " & _
                                            "            0.00 + Sum(isnull(Cena_Celkem_DPH,0)) as Dan, " & _
                                            "            0.00 + (Sum(isnull(Cena_Celkem_PoSleve,0)) + Sum(isnull(Cena_Celkem_DPH,0))) as Celkem, " & _
                                            "            0.00 + Sum(isnull(Cena_Celkem_PoSleve_Cizi,0)) as ZakladCizi , " & _
                                            "            0.00 + Sum(isnull(Cena_Celkem_DPH_Cizi,0)) as DanCizi, " & _
                                            "            0.00 + (Sum(isnull(Cena_Celkem_PoSleve_Cizi,0)) + Sum(isnull(Cena_Celkem_DPH_Cizi,0))) as CelkemCizi " & _
                                            "FROM       (SELECT * FROM DOKLADY_Polozky with (nolock) WHERE " & IIf(TypPolozek = Doklady.Prijate.Enums.TypZobrazeniPolozek.Polozky, "ID_Doklad=", "ID_DodaciList=") & "@IDDoklad) DOKLADY_Polozky " & _
                                            " ", Database.Connection)
        cmd.Parameters.AddWithValue("@IDDoklad", IDDoklad)

        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.Read() Then
            ' Each value is appended to "" to get a string, which also turns DBNull into "", and
            ' Database.cSysnum converts it. The arguments follow the event's order: plain base,
            ' tax and total, then the _Cizi three.
            RaiseEvent ValueChanged(Database.cSysnum(dr("Zaklad") & ""), Database.cSysnum(dr("Dan") & ""), Database.cSysnum(dr("Celkem") & ""), Database.cSysnum(dr("ZakladCizi") & ""), Database.cSysnum(dr("DanCizi") & ""), Database.cSysnum(dr("CelkemCizi") & ""))
        Else
            RaiseEvent ValueChanged(0, 0, 0, 0, 0, 0)
        End If
        Database.Close(dr, cmd)
    End Sub

    ''' <summary>
    ''' Runs when Nacist binds a new DataTable and assumes the column set produced by both Nacist
    ''' queries.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True

            ' Clicks enter edit mode, but every data column is later set to ActivateOnly, so cells
            ' can be focused without being changed.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            e.Layout.Override.CellAppearance.ForeColorDisabled = System.Drawing.Color.Black
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.InterBandSpacing = 2

            e.Layout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid

            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
            e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = System.Drawing.Color.DarkGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = System.Drawing.Color.White

            e.Layout.Override.HeaderAppearance.BackColor = Color.White
            e.Layout.Override.HeaderAppearance.BackColor2 = Color.White
            e.Layout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
            e.Layout.Override.HeaderAppearance.ForeColor = Color.DarkGray
            e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center


            e.Layout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid


            e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid

            e.Layout.Bands(0).Indentation = 0
            e.Layout.Bands(0).ColHeaderLines = 1
            e.Layout.Bands(0).Override.CellSpacing = 0

            e.Layout.Bands(0).Columns("Sazba").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            e.Layout.Bands(0).Columns("DPHSazba").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            e.Layout.Bands(0).Columns("Zaklad").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            e.Layout.Bands(0).Columns("Dan").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            e.Layout.Bands(0).Columns("Celkem").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            e.Layout.Bands(0).Columns("Mena").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

            ' Index 1 is DPHSazba, by the column order of the Nacist queries. It is hidden because
            ' Sazba already shows the rate as text.
            e.Layout.Bands(0).Columns(1).Hidden = True

            e.Layout.Bands(0).Columns("Sazba").Header.Caption = ""
            e.Layout.Bands(0).Columns("DPHSazba").Header.Caption = ""
            e.Layout.Bands(0).Columns("Zaklad").Header.Caption = Translator.LocalizedString(1398)
            e.Layout.Bands(0).Columns("Dan").Header.Caption = Translator.LocalizedString(1399)
            e.Layout.Bands(0).Columns("Celkem").Header.Caption = Translator.LocalizedString(1400)
            e.Layout.Bands(0).Columns("Mena").Header.Caption = ""

            e.Layout.Bands(0).Columns("Zaklad").CellAppearance.BackColor = Color.White
            e.Layout.Bands(0).Columns("Dan").CellAppearance.BackColor = Color.White
            e.Layout.Bands(0).Columns("Celkem").CellAppearance.BackColor = Color.White

            e.Layout.Bands(0).Columns("Sazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            e.Layout.Bands(0).Columns("Sazba").Format = ""
            ' All three money columns and their summaries use the same pattern, which gives two
            ' decimal places.
            e.Layout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Dan").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Celkem").Format = "# ### ##0.00"

            e.Layout.Bands(0).Columns("Sazba").Width = 120
            ' Sazba keeps a fixed 120 and the rest of the grid width is split evenly. Example: a
            ' 480-wide grid gives (480 - 120) / 3 = 120 for each column. The Mena column adds 40
            ' more, and ExtendLastColumn absorbs the difference.
            e.Layout.Bands(0).Columns("Zaklad").Width = ((Grd.Width) - 120) / 3
            e.Layout.Bands(0).Columns("Dan").Width = ((Grd.Width) - 120) / 3
            e.Layout.Bands(0).Columns("Celkem").Width = ((Grd.Width) - 120) / 3

            e.Layout.Bands(0).Columns("Mena").Width = 40

            '--------------------------------------------------------------------------------------------
            '                              Celkem bez DPH, DPH, s DPH
            '--------------------------------------------------------------------------------------------
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' Summaries are cleared first so that repeated layout initialisation does not stack
            ' duplicates. They are then referenced by index in the order added: 0 base, 1 tax, 2
            ' total.
            Grd.DisplayLayout.Bands(0).Summaries.Add("Celkem základ daně", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Zaklad"), Infragistics.Win.UltraWinGrid.SummaryPosition.RightBottom)
            Grd.DisplayLayout.Bands(0).Summaries.Add("Celkem DPH", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Dan"), Infragistics.Win.UltraWinGrid.SummaryPosition.RightBottom)
            Grd.DisplayLayout.Bands(0).Summaries.Add("Celkem s DPH", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Celkem"), Infragistics.Win.UltraWinGrid.SummaryPosition.RightBottom)

            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"

            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.BackColor = Color.White
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.BackColor = Color.White
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.BackColor = Color.White

            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.ForeColor = Color.DarkGray
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.ForeColor = Color.DarkGray
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.ForeColor = Color.DarkGray

            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.FontData.Name = "Arial"
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.FontData.Name = "Arial"
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.FontData.Name = "Arial"

            ' A caption is set here, but SummaryFooterCaptionVisible is turned off at the end, so
            ' only the summary values show.
            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = Translator.LocalizedString(1404) & " "

            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid

            e.Layout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Catch
            ' Layout errors are shown to the user with MsgboxTranslated rather than passed to
            ' ErrorHandler as in Nacist.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
    End Sub
End Class
