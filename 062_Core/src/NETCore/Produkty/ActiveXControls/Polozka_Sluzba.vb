' Offers a drop-down of service rows from SKLAD_Produkty (Je_Sluzba 1) shown as code - name and
' keyed by ID, with a clear button. Nacist loads the list once, called from the IDSluzba setter or
' from Upresnit. Both a user pick and a call to the setter report through OnKartaChange, and only
' when the ID differs from iIDSluzba; iLoading keeps the combo's change handler quiet while the
' setter selects a row.
Namespace NETCore.Produkty.ActiveXControls
''' <summary>
''' Vyber sluzby (karta SKLAD_Produkty s Je_Sluzba=1) do polozky: rozbalovaci seznam kod - nazev
''' a tlacitko pro vymazani. Zmena vybrane karty (i nastavenim IDSluzba) vyvola OnKartaChange.
''' </summary>
Public Class Polozka_Sluzba
    Inherits UserControl

    ''' <summary>Ktera cena se bere pro vybranou sluzbu.</summary>
    Public Enum TypCeny
        MC = 0
        velkoobchodní = 1
        ''' <summary>Cena podle mnozstvi (navrhar 052 Add_Polozka_Sluzba).</summary>
        CenaMnozstevni = 2
        ''' <summary>Cena z nabidky (navrhar 052 Forms.Vydejky.Add_Polozka_Sluzba).</summary>
        Nabidkova = 60
    End Enum

    Public Event OnKartaChange(ByVal cSluzbaID As Integer)
    ''' <summary>Cena vybrane sluzby se zmenila.</summary>
    Public Event event_OnCenaChange(ByVal NovaCena As InterfaceDefinition.RALMETEC.CatalogItemPrice)
    Private ReadOnly cboSluzba As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Nazev", .ValueMember = "ID"}
    Private ReadOnly btnClear As New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "X"}
    Private iIDSluzba As Integer = -1
    ''' <summary>
    ''' True only while the IDSluzba setter moves the combo selection.
    ''' </summary>
    Private iLoading As Boolean = False

    Public Sub New()
        Controls.Add(cboSluzba)
        Controls.Add(btnClear)
        ' The clear button goes through the setter, so clearing a selected service raises
        ' OnKartaChange with -1.
        AddHandler btnClear.Click, Sub() IDSluzba = -1
        AddHandler cboSluzba.SelectedIndexChanged, AddressOf cboSluzba_SelectedIndexChanged
    End Sub

    Public Property IDPartner As Integer = -1
    Public Property p_VypocetCeny As TypCeny = TypCeny.MC
    Public Property ViewFindButton As Boolean = True
    Public Property ViewEditButton As Boolean = True
    Public Property ViewClearButton As Boolean
        Get
            Return btnClear.Visible
        End Get
        Set(value As Boolean)
            btnClear.Visible = value
        End Set
    End Property
    Public Property isReadOnly As Boolean
        Get
            Return Not cboSluzba.Enabled
        End Get
        Set(value As Boolean)
            cboSluzba.Enabled = Not value
            btnClear.Enabled = Not value
        End Set
    End Property

    ''' <summary>ID vybrane sluzby, -1 zadna.</summary>
    Public Property IDSluzba As Integer
        Get
            Return iIDSluzba
        End Get
        Set(value As Integer)
            ' The list must exist before SelectedValue can find the ID.
            Nacist()
            iLoading = True
            cboSluzba.SelectedValue = value
            ' An ID of 0 or less, or one not in the list, leaves nothing selected, yet the field
            ' still takes the given value. Example: setting 999 when no service has that ID clears
            ' the combo, stores 999 and raises OnKartaChange(999) if the old ID differed.
            If value <= 0 OrElse cboSluzba.SelectedIndex < 0 Then cboSluzba.SelectedIndex = -1
            iLoading = False
            If iIDSluzba <> value Then
                iIDSluzba = value
                RaiseEvent OnKartaChange(value)
            End If
        End Set
    End Property

    Private Sub Nacist()
        ' Loads only once: an existing DataSource, design mode or a missing connection skip the
        ' query.
        If cboSluzba.DataSource IsNot Nothing OrElse DesignMode OrElse NETCore.Database.Connection Is Nothing Then Exit Sub
        Dim t As New DataTable
        Using da As New SqlDataAdapter("SELECT ID, isnull(Kod_Zbozi,'') + ' - ' + isnull(Nazev_2,'') as Nazev FROM SKLAD_Produkty WHERE isnull(Je_Sluzba,0)=1 ORDER BY Kod_Zbozi", NETCore.Database.Connection)
            da.Fill(t)
        End Using
        cboSluzba.DataSource = t
    End Sub

    Private Sub cboSluzba_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' While the data source binds, SelectedValue can still be a DataRowView rather than an ID,
        ' and such moments are skipped.
        If iLoading OrElse cboSluzba.SelectedValue Is Nothing OrElse TypeOf cboSluzba.SelectedValue Is DataRowView Then Exit Sub
        Dim ID As Integer = CInt(cboSluzba.SelectedValue)
        If ID <> iIDSluzba Then
            iIDSluzba = ID
            RaiseEvent OnKartaChange(ID)
        End If
    End Sub

    ''' <summary>Pole, v nemz se sluzba vybira (seznam kod - nazev).</summary>
    Public ReadOnly Property TxtKodZbozi As Control
        Get
            Return cboSluzba
        End Get
    End Property

    ''' <summary>Vyzve k upresneni sluzby: nacte seznam a preda mu fokus.</summary>
    Public Sub Upresnit()
        If cboSluzba.DataSource Is Nothing Then Nacist()
        cboSluzba.Focus()
    End Sub
End Class
End Namespace
