' Creates, opens and deletes transfer documents kept in DOKLADY_Prevody, with their items in
' DOKLADY_Prevody_Polozky. Every Add overload ends in the two-argument form, which reserves a new
' document ID before building FrmPrevod. Open builds the same form for an existing ID. Both place
' the form inside the main window when the current user's setting asks for it; otherwise they show
' it owned by the active form, or as a standalone dialog. Delete checks TestDeleting first.
Imports Core.NETCore
Imports System.Data.SqlClient
Imports CN = Core.NETCore.Database

Public Class PCLPrevody
    Implements Core.NETCore.Warehouse.IxlezaInterface_Transfer


#Region " Statické "
    Public Shared ReadOnly Property [GetNew] As PCLPrevody
        Get
            Return New PCLPrevody
        End Get
    End Property
#End Region

#Region " Přidání nové přežíčky "
    Public Overloads Function Add() As Integer Implements Warehouse.IxlezaInterface_Transfer.Add
        ' Passes -1 for both warehouse IDs, the same value Open passes when no warehouse is given.
        Return Add(-1, -1)
    End Function
    Public Overloads Function Add(ByVal IDSkladZdroj As Integer) As Integer Implements Warehouse.IxlezaInterface_Transfer.Add
        Return Add(IDSkladZdroj, -1)
    End Function
    Public Overloads Function Add(ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer) As Integer Implements Warehouse.IxlezaInterface_Transfer.Add
        ' The reserved ID is the return value whatever the user then does in the form, even if
        ' nothing is saved.
        Add = CN.NewID("DOKLADY_Prevody")
        Dim f As New FrmPrevod(Add, True, IDSkladZdroj, IDSkladCil)
        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
            UserInterface.MainForm.GetNew.AddForm(f)
        Else
            If Form.ActiveForm IsNot Nothing Then
                ' Follows the owner's modality: a modal owner gets a blocking dialog, otherwise
                ' Show returns at once and Add returns while the form is still open.
                If Form.ActiveForm.Modal Then f.ShowDialog(Form.ActiveForm) Else f.Show(Form.ActiveForm)
            Else
                f.ShowDialog()
            End If
        End If
    End Function
#End Region

#Region " Vymazání přežíčky "
    Public Function Delete(ID As Integer) As Boolean Implements Warehouse.IxlezaInterface_Transfer.Delete
        If TestDeleting(ID) Then
            ' Both deletes run as one batch, so ExecuteNonQuery sums their rows; a header with no
            ' items still gives 1 and returns True.
            Dim com As New SqlCommand("DELETE DOKLADY_Prevody WHERE ID=@ID DELETE DOKLADY_Prevody_Polozky WHERE ID_Prevod=@ID", CN.Connection)
            com.Parameters.AddWithValue("@ID", ID)
            If com.ExecuteNonQuery > 0 Then
                Delete = True
            Else
                Delete = False
            End If
            CN.Close(com)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Testuje možnost smazání
    ''' </summary>
    ''' <param name="ID">ID</param>
    ''' <returns>Vrací true/false pokud to lze smazat</returns>
    Public Shared Function TestDeleting(ID As Integer) As Boolean
        ' isnull makes a NULL ID_Vydejka count as 0, so only items linked to a positive ID block
        ' deletion.
        Dim com As New SqlCommand("SELECT count(ID) as cid FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=@ID AND isnull(ID_Vydejka,0)>0 ", CN.Connection)
        com.Parameters.AddWithValue("@ID", ID)
        ' Appending "" turns a Nothing result into an empty string, which Val reads as 0.
        If Val(com.ExecuteScalar & "") > 0 Then
            TestDeleting = False
        Else
            TestDeleting = True
        End If
        CN.Close(com)
    End Function
#End Region

#Region " Otevření přežíčky "
    Public Function Open(ID As Integer) As Boolean Implements Warehouse.IxlezaInterface_Transfer.Open
        Dim rs As New FrmPrevod(ID, False, -1, -1)
        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
            UserInterface.MainForm.GetNew.AddForm(rs)
        Else
            If Form.ActiveForm IsNot Nothing Then
                If Form.ActiveForm.Modal Then rs.ShowDialog(Form.ActiveForm) Else rs.Show(Form.ActiveForm)
            Else
                rs.ShowDialog()
            End If
        End If
        ' Returns True regardless of how the form is closed.
        Return True
    End Function
#End Region


End Class
