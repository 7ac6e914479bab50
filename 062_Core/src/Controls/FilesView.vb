''' <summary>
''' Seznam souboru prilozenych k dokladu (FILES podle AttachDocID a AttachDocType, bez smazanych).
''' </summary>
Public Class FilesView
    Inherits UserControl

    Private iList As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

    Public Sub New()
        iList.Columns.Add("Název", 300)
        Controls.Add(iList)
    End Sub

    ''' <summary>ID dokladu, jehoz prilohy se zobrazuji; -1 zadny.</summary>
    Public Property IDDokument As Integer = -1
    ''' <summary>Druh dokladu, jehoz prilohy se zobrazuji.</summary>
    Public Property IDTypDokumentu As IO.Files.Enums.AttachDocType = CType(-1, IO.Files.Enums.AttachDocType)

    ''' <summary>Pocet nactenych priloh.</summary>
    Public ReadOnly Property ItemsCount As Integer
        Get
            Return iList.Items.Count
        End Get
    End Property

    ''' <summary>Nacte prilohy dokladu ID daneho druhu; s ID -1 je seznam prazdny.</summary>
    Public Sub Nacist(ByVal ID As Integer, ByVal Typ As IO.Files.Enums.AttachDocType)
        IDDokument = ID
        IDTypDokumentu = Typ
        iList.Items.Clear()
        If ID = -1 Then Exit Sub
        Dim cm As New SqlCommand("SELECT ID, F_Nazev FROM FILES WHERE AttachDocID=@ID AND AttachDocType=@Typ AND isnull(Deleted,0)=0 ORDER BY F_Nazev", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        cm.Parameters.AddWithValue("@Typ", CInt(Typ))
        Dim dr As SqlDataReader = cm.ExecuteReader
        Try
            While dr.Read
                iList.Items.Add(Trim(dr("F_Nazev") & "")).Tag = dr("ID")
            End While
        Finally
            NETCore.Database.Close(dr, cm)
        End Try
    End Sub
End Class
