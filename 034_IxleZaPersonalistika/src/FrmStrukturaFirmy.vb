' Builds a company structure by attaching employees from a list to nodes of a structure tree, and
' detaching them again. Selection events from both controls store the current tree node (ID, type,
' level) and list employee in the form's fields. SetTlacitka enables the Add and Remove buttons
' from those fields. Add and Remove rewrite the employee's ID_Level, ID_Parent and ID_Stredisko in
' UZIVATELE, then both controls reload.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core

Public Class FrmStrukturaFirmy


#Region "Vlastnosti"
    ''' <summary>
    ''' Selected tree node ID, or -1 when none. Add treats it as a user ID for Osoba nodes and as a
    ''' centre ID for Stredisko nodes.
    ''' </summary>
    Private iIDStruktura As Integer = -1
    Private iIDStrukturaTyp As Zamestnanci_Struktura.TypVyberu = Zamestnanci_Struktura.TypVyberu.neni
    Private iIDZamestnanec As Integer = -1
    ''' <summary>
    ''' Level of the selected node. Add stores one deeper, so a node at level 2 gives the attached
    ''' employee level 3.
    ''' </summary>
    Private iIDLevel As Integer = 1
#End Region

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Zamestnanci_Struktura1.Nacist()
        ' The display mode is set before Nacist so that the load uses it.
        Zamestnanci_Seznam1.iIDTypZobrazeni = Zamestnanci_Seznam.TypZobrazeni.ZmestnanciBezNadrizeneho
        Zamestnanci_Seznam1.Nacist()
        SetTlacitka()
    End Sub

#Region "Events"
    Private Sub Zamestnanci_Seznam1_SelectionChange(ByVal SelectedID As Integer) Handles Zamestnanci_Seznam1.SelectionChange
        iIDZamestnanec = SelectedID
        SetTlacitka()
    End Sub

    Private Sub Zamestnanci_Struktura1_SelectionChange(ByVal ID As Integer, Typ As Zamestnanci_Struktura.TypVyberu, ByVal Level As Integer) Handles Zamestnanci_Struktura1.SelectionChange
        iIDStruktura = ID
        iIDStrukturaTyp = Typ
        iIDLevel = Level
        SetTlacitka()
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Add()
        ' Both controls reload so the change shows in each. The stored selection IDs are kept, and
        ' SetTlacitka judges them again.
        Zamestnanci_Seznam1.Nacist()
        Zamestnanci_Struktura1.Nacist()
        SetTlacitka()
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemove.Click
        Remove()
        Zamestnanci_Seznam1.Nacist()
        Zamestnanci_Struktura1.Nacist()
        SetTlacitka()
    End Sub

#End Region


#Region "Pomocne"
    Private Sub SetTlacitka()
        ' Only a selected Osoba node can be detached.
        If (iIDStruktura <> -1) And iIDStrukturaTyp = Zamestnanci_Struktura.TypVyberu.Osoba Then
            BtnRemove.Enabled = True
        Else
            BtnRemove.Enabled = False
        End If

        ' Attaching needs an employee and a node, and the node must be of type Osoba or Stredisko.
        If (iIDZamestnanec <> -1) And iIDStruktura <> -1 Then
            If iIDStrukturaTyp = Zamestnanci_Struktura.TypVyberu.Osoba Or iIDStrukturaTyp = Zamestnanci_Struktura.TypVyberu.Stredisko Then
                BtnAdd.Enabled = True
            Else
                BtnAdd.Enabled = False
            End If
        Else
            BtnAdd.Enabled = False
        End If
    End Sub
#End Region

    Private Sub Add()
        Select Case iIDStrukturaTyp
            Case Zamestnanci_Struktura.TypVyberu.Osoba
                ' Under a person, the centre is cleared to -1 and the parent becomes the selected
                ' person.
                Dim cmd As New SqlCommand("UPDATE UZIVATELE SET ID_Level=@Level, ID_Stredisko=-1, ID_Parent=@Parent where ID=@ID", NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@Level", iIDLevel + 1)
                cmd.Parameters.AddWithValue("@Parent", iIDStruktura)
                cmd.Parameters.AddWithValue("@ID", iIDZamestnanec)
                cmd.ExecuteNonQuery()
                NETCore.Database.Close(cmd)
            Case Zamestnanci_Struktura.TypVyberu.Stredisko
                ' Under a centre, the parent is cleared to -1 instead.
                Dim cmd As New SqlCommand("UPDATE UZIVATELE SET ID_Level=@Level, ID_Stredisko=@Stredisko, ID_Parent=-1 where ID=@ID", NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@Level", iIDLevel + 1)
                cmd.Parameters.AddWithValue("@Stredisko", iIDStruktura)
                cmd.Parameters.AddWithValue("@ID", iIDZamestnanec)
                cmd.ExecuteNonQuery()
                NETCore.Database.Close(cmd)
        End Select
    End Sub

    Private Sub Remove()
        ' A person who is still some user's ID_Parent is not detached. A localized notice is shown
        ' instead.
        If HasChild(iIDStruktura) Then
            UI.MsgboxTranslated(Translator.LocalizedString(536), MsgBoxStyle.Information, Nothing, "")
        Else
            ' -1 resets the level, parent and centre together.
            Dim cmdUpdate As New SqlCommand("UPDATE UZIVATELE SET ID_Level=-1, ID_Parent=-1, ID_Stredisko=-1 where ID=@ID", NETCore.Database.Connection)
            cmdUpdate.Parameters.AddWithValue("@ID", iIDStruktura)
            cmdUpdate.ExecuteNonQuery()
            NETCore.Database.Close(cmdUpdate)

        End If
    End Sub

    Private Function HasChild(ByVal ID As Integer) As Boolean
        Dim cmdSelect As New SqlCommand("SELECT ID from UZIVATELE where ID_Parent=@ID", NETCore.Database.Connection)
        cmdSelect.Parameters.AddWithValue("@ID", ID)
        Dim Result As Boolean
        Dim rdrSelect As SqlDataReader = cmdSelect.ExecuteReader
        ' One row is enough to prove at least one child exists.
        If rdrSelect.Read Then
            Result = True
        Else
            Result = False
        End If
        NETCore.Database.Close(rdrSelect, cmdSelect)
        Return Result
    End Function

    Private Sub Zamestnanci_Seznam1_Load(sender As Object, e As EventArgs) Handles Zamestnanci_Seznam1.Load

    End Sub
End Class
