''' <summary>
''' Poznamky k dokladu (tabulka POZNAMKY: ID_Doklad, ID_Typ = druh dokladu): seznam poznamek
''' s datem a autorem, pole pro novou poznamku a tlacitko Pridat. Po pridani vyvola OnChange a OnEdit.
''' </summary>
Public Class Notes
    Inherits UserControl

    Public Event OnEdit()
    Public Event OnChange()
    ''' <summary>Barva bloku poznamek se zmenila (048 FrmSmlouva ji obsluhuje).</summary>
    Public Event PadColorsChange(ByVal color As Color)
    Private iID As Integer = -1
    Private ReadOnly lstNotes As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HeaderStyle = ColumnHeaderStyle.Nonclickable}
    Private ReadOnly pnNew As New Panel With {.Dock = DockStyle.Bottom, .Height = 60}
    Private ReadOnly txtNote As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True}
    Private ReadOnly btnAdd As New Button With {.Dock = DockStyle.Right, .Width = 70, .Text = "Přidat"}

    Public Sub New()
        lstNotes.Columns.Add("Datum", 110)
        lstNotes.Columns.Add("Autor", 90)
        lstNotes.Columns.Add("Poznámka", 300)
        pnNew.Controls.Add(txtNote)
        pnNew.Controls.Add(btnAdd)
        Controls.Add(lstNotes)
        Controls.Add(pnNew)
        AddHandler btnAdd.Click, AddressOf btnAdd_Click
    End Sub

    ''' <summary>Druh dokladu, ke kteremu poznamky patri.</summary>
    Public Property Typ As IO.Files.Enums.AttachDocType = IO.Files.Enums.AttachDocType.NotSet_or_Multiple

    ''' <summary>Pocet nactenych poznamek.</summary>
    Public ReadOnly Property ItemsCount As Integer
        Get
            Return lstNotes.Items.Count
        End Get
    End Property

    ''' <summary>Nacte poznamky dokladu ID daneho druhu.</summary>
    Public Sub Nacist(ByVal ID As Integer, ByVal Typ As IO.Files.Enums.AttachDocType)
        iID = ID
        Me.Typ = Typ
        lstNotes.Items.Clear()
        Dim cm As New SqlCommand("SELECT POZNAMKY.Datum, v_UZIVATELE_Jmeno.Uzivatel, POZNAMKY.Poznamka FROM POZNAMKY LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=POZNAMKY.ID_Uzivatel WHERE ID_Doklad=@ID AND ID_Typ=@Typ ORDER BY POZNAMKY.Datum, POZNAMKY.ID", NETCore.Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            rd = cm.ExecuteReader
            While rd.Read
                Dim it As New ListViewItem(Format(rd("Datum"), "dd.MM.yyyy HH:mm"))
                it.SubItems.Add(rd("Uzivatel") & "")
                it.SubItems.Add(rd("Poznamka") & "")
                lstNotes.Items.Add(it)
            End While
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(rd, cm)
        End Try
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs)
        If Trim(txtNote.Text) = "" Then Exit Sub
        Dim cm As New SqlCommand("INSERT INTO POZNAMKY (ID_Doklad, ID_Typ, ID_Uzivatel, Datum, Poznamka) VALUES (@ID, @Typ, @IDUser, GetDate(), @Text)", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", iID)
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            cm.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Text", Trim(txtNote.Text))
            cm.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Exit Sub
        Finally
            NETCore.Database.Close(cm)
        End Try
        txtNote.Text = ""
        Nacist(iID, Typ)
        RaiseEvent OnChange()
        RaiseEvent OnEdit()
    End Sub
End Class
