' A modal dialog that edits one discount percentage (Rabat_Procenta) in SYSTEM_Kontakty_Slevy,
' where a row is identified by customer, level, supplier, group and group type. The constructor
' stores those five keys and loads the current value into nm_Rabat at once. OK saves the value and
' closes with DialogResult.OK; Storno closes with Cancel and writes nothing. Loading and saving
' filter on the same five parameters through one shared helper, and both use the shared
' Connection.
Imports Core.NETCore.Database
Imports Infragistics.Win

Public Class Edit_Rabat
    Inherits Ixleza.Controls.IForm


    Dim iIDZakaznik As Integer = -1
    Dim iIDHladina As Integer = -1
    Dim iIDDodavatel As Integer = -1
    Dim iIDSkupina As Integer = -1
    Dim iIDSkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu = -1

    ''' <summary>
    ''' Nacist runs inside the constructor, so the stored value is in the editor before the form is
    ''' shown, and any database error surfaces when the form is created.
    ''' </summary>
    Public Sub New(IDZakaznik As Integer, IDHladina As Integer, IDDodavatel As Integer, IDSkupina As Integer, Typ As Core.NETCore.Produkty.Enums.UrovenSkladu)
        Me.InitializeComponent()
        iIDZakaznik = IDZakaznik
        iIDHladina = IDHladina
        iIDDodavatel = IDDodavatel
        iIDSkupina = IDSkupina
        Me.iIDSkupinaTyp = Typ
        Nacist()
    End Sub

    ''' <summary>
    ''' Both the load and the save bind their key parameters here, so they always match the same
    ''' row. The enum is passed through CInt so the parameter carries its integer value.
    ''' </summary>
    Private Sub PridatParametry(cmd As SqlClient.SqlCommand)
        cmd.Parameters.AddWithValue("@IDZakaznik", iIDZakaznik)
        cmd.Parameters.AddWithValue("@IDHladina", iIDHladina)
        cmd.Parameters.AddWithValue("@IDDodavatel", iIDDodavatel)
        cmd.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
        cmd.Parameters.AddWithValue("@IDSkupinaTyp", CInt(iIDSkupinaTyp))
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand("SELECT Rabat_Procenta FROM SYSTEM_Kontakty_Slevy WHERE " & _
                            " ID_Zakaznik=@IDZakaznik AND " & _
                            "       ID_Hladina=@IDHladina AND " & _
                            "       ID_Dodavatel=@IDDodavatel AND " & _
                            "       ID_Skupina=@IDSkupina AND " & _
                            "       ID_Skupina_Typ=@IDSkupinaTyp" _
                            , Connection)
        PridatParametry(cmd)
        Dim drZ As SqlClient.SqlDataReader = cmd.ExecuteReader
        If drZ.Read Then
            ' Appending "" turns a DBNull column into an empty string before cSysnum converts it.
            ' When no row matches, the editor shows 0 instead.
            nm_Rabat.Value = cSysnum(drZ("Rabat_Procenta") & "")

        Else
            nm_Rabat.Value = 0
        End If
        Core.NETCore.Database.Close(drZ, cmd)
    End Sub


    ''' <summary>
    ''' Looks up the row ID for the five keys. If a row is found, only its percentage is updated.
    ''' Otherwise an ID is taken from NewID, and the row with that ID is filled with all five keys
    ''' and the percentage.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand("SELECT ID FROM SYSTEM_Kontakty_Slevy WHERE " & _
                            " ID_Zakaznik=@IDZakaznik AND " & _
                            "       ID_Hladina=@IDHladina AND " & _
                            "       ID_Dodavatel=@IDDodavatel AND " & _
                            "       ID_Skupina=@IDSkupina AND " & _
                            "       ID_Skupina_Typ=@IDSkupinaTyp" _
                            , Connection)
        PridatParametry(cmd)
        Dim drZ As SqlClient.SqlDataReader = cmd.ExecuteReader
        If drZ.Read Then
            Dim ID As Integer = drZ("ID")
            ' The reader is closed before the next command runs on the same Connection, because
            ' ADO.NET allows only one open reader per connection by default.
            Core.NETCore.Database.Close(drZ, cmd)
            cmd = New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Slevy SET " & _
                                            "Rabat_Procenta=@Rabat WHERE ID=@ID", Connection)
            ' CDbl converts the editor's Object value to a Double for the Rabat_Procenta
            ' parameter.
            cmd.Parameters.AddWithValue("@Rabat", CDbl(nm_Rabat.Value))
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Else
            Core.NETCore.Database.Close(drZ, cmd)
            Dim ID As Integer = NewID("SYSTEM_Kontakty_Slevy")
            cmd = New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty_Slevy SET " & _
                                            "   ID_Zakaznik=@IDZakaznik," & _
                                            "        ID_Hladina=@IDHladina," & _
                                            "        ID_Dodavatel=@IDDodavatel," & _
                                            "        ID_Skupina=@IDSkupina," & _
                                            "        ID_Skupina_Typ=@IDSkupinaTyp," & _
                                            "        Rabat_Procenta=@Rabat" & _
                                             " WHERE  ID=@ID", Connection)
            PridatParametry(cmd)
            cmd.Parameters.AddWithValue("@Rabat", CDbl(nm_Rabat.Value))
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        End If
      
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        ' Setting DialogResult to OK after Ulozit tells the caller that a save was attempted and
        ' completed without throwing.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Edit_Rabat_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Focus is moved to the discount editor each time the form is activated. Any exception
            ' is ignored so that a focus failure does not interrupt the dialog.
            nm_Rabat.[Focus]()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub nm_Rabat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Rabat.Enter
        Try
            ' Selecting the whole value on entry means that typing replaces the old percentage
            ' instead of adding to it.
            nm_Rabat.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

End Class
