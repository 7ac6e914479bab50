' Shows one MAJETEK record, picked by the ID passed to the constructor, and lets the user choose
' its ID_DuvodVyrazeni from code list 334. The constructor loads the record's current value and
' Popis, then the note from the MAJETEK_Pohyby row with ID_Druh 7. When the form closes with
' DialogResult OK, FormClosing calls Ulozit, which writes only the chosen list value back to
' MAJETEK. The note is exposed to the caller through TextPoznamky rather than saved here.
Option Explicit On

Public Class DuvodVyrazeni
    ''' <summary>
    ''' Stays -1 until the constructor stores the asset ID, and every query filters on it.
    ''' </summary>
    Private iID As Integer = -1

    Public Sub New(ByVal IDMajetek As Integer)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()
        iID = IDMajetek
        ' Nacist must run first so the combo is filled before anything reads its SelectedItem.
        Nacist()
        NacistPoznamku()
        ' Přidejte všechny inicializace po volání InitializeComponent().

    End Sub

    Public Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand("SELECT ID_DuvodVyrazeni,Popis from MAJETEK where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iID)
        Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
        If reader.Read Then
            ' Appending "" and using Val turns a null column into 0 instead of raising an error.
            Core.NETCore.Ciselniky.Ciselnik.FillList(334, Me.cboDuvodVyrazeni, 1, CInt(Val(reader("ID_DuvodVyrazeni") & "")) _
                           , True, "<nezařazeno>", Core.CoreOld.enums_CntrSortType.Text, Core.CoreOld.enums_CntrSortOrder.Ascending)
            lblNazev.Text = Trim(reader("Popis") & "")
        Else
            ' When no row matches the ID, the combo is left unfilled.
            lblNazev.Text = "---"
        End If
        Core.NETCore.Database.Close(reader, cmd)
    End Sub

    Public Sub NacistPoznamku()
        Dim cmd As New SqlClient.SqlCommand("SELECT Poznamka from MAJETEK_Pohyby where ID_Druh=7 " & " and ID_Majetek=@ID_Majetek", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Majetek", iID)
        Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' Only the first matching row is read if several exist.
        If reader.Read Then
            txtPoznamka.Text = Trim(reader("Poznamka") & "")
        Else
            txtPoznamka.Text = ""
        End If
        Core.NETCore.Database.Close(reader, cmd)
    End Sub

    Public Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand("UPDATE MAJETEK SET " & _
            "ID_DuvodVyrazeni=@ID_DuvodVyrazeni" & _
            " WHERE ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_DuvodVyrazeni", Me.cboDuvodVyrazeni.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@ID", iID)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnCisNazvoslovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisNazvoslovi.Click
        Dim DCL As New Core.Ciselniky.Ciselnik

        ' The current choice is kept so it can be reselected when the list editor returns -1.
        Dim IDLast As Integer = CInt(cboDuvodVyrazeni.SelectedItem.DataValue)
        Dim ret As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(334, CInt(Val(cboDuvodVyrazeni.SelectedItem.DataValue)), Me, "")
        If ret.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(334, Me.cboDuvodVyrazeni, 1, ret.cn_ID _
                           , True, "<nezadáno>", (CType(-1, Core.CoreOld.enums_CntrSortType)), Core.CoreOld.enums_CntrSortOrder.Ascending)
        Else
            Core.NETCore.Ciselniky.Ciselnik.FillList(334, Me.cboDuvodVyrazeni, 1, IDLast _
                          , True, "<nezadáno>", (CType(-1, Core.CoreOld.enums_CntrSortType)), Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub DuvodVyrazeni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving happens here, so closing through the OK button stores the choice and every other
        ' way of closing does not.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then Me.Ulozit()
    End Sub

    ''' <summary>
    ''' Ulozit does not store this note, so it is up to the caller to read it.
    ''' </summary>
    Public Property TextPoznamky() As String
        Get
            Return txtPoznamka.Text
        End Get
        Set(ByVal value As String)
            txtPoznamka.Text = value
        End Set
    End Property
End Class
