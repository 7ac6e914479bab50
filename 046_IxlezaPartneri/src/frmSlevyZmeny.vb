' Shows one customer partner's history of discount and margin changes in a grid, newest change
' first. The constructor stores the partner ID and calls Nacist, which builds a single SQL query
' filtered by that ID and passes it to the grid's LoadData. The grid's InitializeLayout handler
' then hides, renames and formats the returned columns. The handler finds most columns by the
' aliases the query produces, so the query and the layout code must be changed together.
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports Core.NETCore.Obchod
Imports Core.NETCore

Imports Infragistics.Win.UltraWinGrid

Public Class frmSlevyZmeny

    ''' <summary>
    ''' Stays -1 until the constructor assigns it. Nacist inserts its value into the WHERE clause,
    ''' so it must be set before Nacist runs.
    ''' </summary>
    Private iIDPartner As Integer = -1

#Region "Konstruktor"

    ''' <summary>
    ''' The steps must stay in this order. InitializeComponent creates Grd, and iIDPartner must be
    ''' assigned before Nacist builds its query from it.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)
        Me.InitializeComponent()

        iIDPartner = IDPartner

        Call Nacist()

        ' The form text is set after loading. Nacist catches its own exceptions, so a failed load
        ' still gives the form the partner's name as its text.
        Me.TextDescription = Partner.Nazev(IDPartner)

    End Sub

#End Region

    ''' <summary>
    ''' Loads the change log rows for iIDPartner, for example "WHERE ID_Zakaznik=42" when the ID is
    ''' 42. ChangeIDType 1, 2 and 3 become the labels Nastaveno, Upraveno and Odstraněno, and any
    ''' other value becomes an empty string. The same ID_Skupina is joined against three different
    ''' hierarchies, and ID_Skupina_Typ picks which one gives the Skupina text. With -1 the text is
    ''' "Všechny skupiny". With 1, ID_Skupina is a top-level group and its name is used directly.
    ''' With 2, it is a subgroup shown as "Parent\Subgroup". With 3, it is a sortiment shown as
    ''' "Group\Subgroup\Sortiment", built from the sortiment's group and that group's parent.
    ''' </summary>
    Private Sub Nacist()
        Try
            ' The numbers -1, 1, 2 and 3 are joined into the text as literals, so the SQL reads,
            ' for example, "WHEN ID_Skupina_Typ=-1". Left joins keep rows that have no matching
            ' user, supplier or group, and those columns then come back as NULL.
            Grd.LoadData("SELECT		GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ID, " & _
                         "					CASE " & _
                         "					WHEN	GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ChangeIDType = 1 THEN 'Nastaveno' " & _
                         "						WHEN	GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ChangeIDType = 2 THEN 'Upraveno' " & _
                         "						WHEN	GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ChangeIDType = 3 THEN 'Odstraněno' " & _
                         "						ELSE '' " & _
                         "					END as TypZmeny, " & _
                         "					v_UZIVATELE_Jmeno.Uzivatel as Upravil , " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ChangeDate, " & _
                         "					CASE  " & _
                         "					WHEN ID_Skupina_Typ=" & -1 & " THEN 'Všechny skupiny' " & _
                         "					WHEN ID_Skupina_Typ=" & 1 & " THEN L1_Skupina.Nazev " & _
                         "					WHEN ID_Skupina_Typ=" & 2 & " THEN L2_Skupina.Nazev + '\' + L2_Podskupina.Nazev " & _
                         "					WHEN ID_Skupina_Typ=" & 3 & " THEN L3_Skupina.Nazev + '\' + L3_Podskupina.Nazev + '\' + L3_Sortiment.Nazev " & _
                         "					ELSE	'' " & _
                         "					END as Skupina, " & _
                         "					Dodavatel.NazevFirmy as Dodavatel, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.Orig_Rabat_Procenta, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.New_Rabat_Procenta, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.Orig_Marze_Procenta, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.New_Marze_Procenta, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.Orig_Marze_Procenta_Min, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.New_Marze_Procenta_Min, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.Orig_Rabat_Procenta_Min, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.New_Rabat_Procenta_Min, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.Orig_ValidTo, " & _
                         "					GLOBAL_CHL_SYSTEM_Kontakty_Slevy.New_ValidTo " & _
                         "					FROM			GLOBAL_CHL_SYSTEM_Kontakty_Slevy with (nolock) " & _
                         "					LEFT JOIN " & _
                         "					v_UZIVATELE_Jmeno with (nolock) ON v_UZIVATELE_Jmeno.ID = GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ChangeIDUser" & _
                         "						LEFT JOIN " & _
                         "					SYSTEM_Kontakty Dodavatel with (nolock) ON Dodavatel.ID = GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ID_Dodavatel  " & _
                         "										LEFT JOIN " & _
                         "					SKLAD_CIS_Sortimenty L3_Sortiment with (nolock)  ON L3_Sortiment.ID = GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ID_Skupina " & _
                         "					LEFT JOIN " & _
                         "					SKLAD_CIS_ProduktoveSkupiny L3_Podskupina with (nolock)  ON L3_Podskupina.ID = L3_Sortiment.ID_Skupina " & _
                         "					LEFT JOIN " & _
                         "					SKLAD_CIS_ProduktoveSkupiny L3_Skupina with (nolock)  ON L3_Skupina .ID = L3_Podskupina.ID_Parent " & _
                         "										LEFT JOIN " & _
                         "					SKLAD_CIS_ProduktoveSkupiny L2_Podskupina with (nolock)  ON L2_Podskupina.ID = GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ID_Skupina " & _
                         "					LEFT JOIN " & _
                         "					SKLAD_CIS_ProduktoveSkupiny L2_Skupina with (nolock)  ON L2_Skupina .ID = L2_Podskupina.ID_Parent " & _
                         "										LEFT JOIN " & _
                         "					SKLAD_CIS_ProduktoveSkupiny L1_Skupina with (nolock)  ON L1_Skupina .ID = GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ID_Skupina  " & _
                         "					WHERE		ID_Zakaznik=" & iIDPartner & _
                         " ORDER BY	GLOBAL_CHL_SYSTEM_Kontakty_Slevy.ChangeDate Desc ", True)

        Catch ex As Exception
            ' Any exception from building or loading the query goes to ErrorHandler.HandleErr
            ' together with this method's info, so it does not propagate to the constructor.
            Call ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when LoadData binds the result to the grid. Band 0 holds the query's columns, and each
    ''' block below looks one up by its SQL alias.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            ' Hidden by position because ID is the first column in the SELECT list, so it must
            ' stay first.
            .Columns(0).Hidden = True

            With .Columns("TypZmeny")
                .Header.Caption = "Typ změny"
            End With

            With .Columns("Upravil")
                .Header.Caption = "Provedl"
            End With

            With .Columns("ChangeDate")
                .Header.Caption = "Datum změny"
                ' Shows both date and time, because several changes can fall on the same day and
                ' the rows are ordered by this value.
                .Format = "dd.MM.yyyy HH:mm"
                .Width = 110
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With

            With .Columns("Skupina")
                .Header.Caption = "Skupina"
            End With

            With .Columns("Dodavatel")
                .Header.Caption = "Dodavatel"
            End With

            ' Each setting comes as a pair: an original value in LemonChiffon next to its new
            ' value in Honeydew, so the before and after sit side by side. The format "#0.00"
            ' always shows two decimals, so 5 appears as 5.00 and 0.5 as 0.50.
            With .Columns("Orig_Rabat_Procenta")
                .Header.Caption = "Dodat. sleva" & vbNewLine & "(původní)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.LemonChiffon
            End With

            With .Columns("New_Rabat_Procenta")
                .Header.Caption = "Dodat. sleva" & vbNewLine & "(nová)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.Honeydew
            End With

            With .Columns("Orig_Marze_Procenta")
                .Header.Caption = "Marže (VM)" & vbNewLine & "(původní)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.LemonChiffon
            End With

            With .Columns("New_Marze_Procenta")
                .Header.Caption = "Marže (VM)" & vbNewLine & "(nová)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.Honeydew
            End With

            With .Columns("Orig_Marze_Procenta_Min")
                .Header.Caption = "Min. marže" & vbNewLine & "(původní)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.LemonChiffon
            End With

            With .Columns("New_Marze_Procenta_Min")
                .Header.Caption = "Min. marže" & vbNewLine & "(nová)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.Honeydew
            End With

            With .Columns("Orig_Rabat_Procenta_Min")
                .Header.Caption = "Min. rabat" & vbNewLine & "(původní)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.LemonChiffon
            End With

            With .Columns("New_Rabat_Procenta_Min")
                .Header.Caption = "Min. rabat" & vbNewLine & "(nový)"
                .Format = "#0.00"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Width = 80
                .CellAppearance.BackColor = Color.Honeydew
            End With

            ' Validity dates show only the day, with no time part, unlike ChangeDate.
            With .Columns("Orig_ValidTo")
                .Header.Caption = "Platnost" & vbNewLine & "(původní)"
                .Format = "dd.MM.yyyy"
                .Width = 90
                .CellAppearance.BackColor = Color.LemonChiffon
            End With

            With .Columns("New_ValidTo")
                .Header.Caption = "Platnost" & vbNewLine & "(nová)"
                .Format = "dd.MM.yyyy"
                .Width = 90
                .CellAppearance.BackColor = Color.Honeydew
            End With

        End With
    End Sub

End Class
