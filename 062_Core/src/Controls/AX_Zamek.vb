''' <summary>
''' Zamek zaznamu na formulari: Init zamkne zaznam pro aktualniho uzivatele (_SysRecordLocks).
''' Drzi-li zamek jiny uzivatel, lista to ukaze a vyvola OnDisableControls (jen cteni), jinak
''' OnEnableControlst. Zamek se uvolni se zavrenim formulare.
''' </summary>
Public Class AX_Zamek
    Inherits System.Windows.Forms.UserControl

    Public Event OnDisableControls()
    Public Event OnEnableControlst()

    Private LblInfo As New Ixleza.Controls.ILabel
    Private iTable As DBTables
    Private iRecordID As Integer = -1
    Private iLocked As Boolean = False
    Private WithEvents iForm As Form

    Public Sub New()
        MyBase.New()
        LblInfo.Dock = DockStyle.Fill
        Me.Controls.Add(LblInfo)
    End Sub

    ''' <summary>Ovladaci prvky, ktere formular sam zamyka v OnDisableControls.</summary>
    Public Property LockedControls1 As Control()

    ''' <summary>True, kdyz zaznam drzi jiny uzivatel.</summary>
    Public ReadOnly Property LockedControls As Boolean
        Get
            Return iLocked
        End Get
    End Property

    Public Sub Init(ByVal RecordID As Integer, ByVal Table As DBTables, ByVal Field As DBFields)
        Unlock()
        iTable = Table
        iRecordID = RecordID
        iLocked = False
        If RecordID > 0 Then
            Dim user As Integer = CurrentConnection.mdCurrent.User.ID
            Dim cm As New SqlCommand("SELECT TOP 1 ID_Uzivatel FROM _SysRecordLocks WHERE TableID=@T AND RecordID=@R AND ID_Uzivatel<>@U", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@T", CInt(Table))
            cm.Parameters.AddWithValue("@R", RecordID)
            cm.Parameters.AddWithValue("@U", user)
            Dim holder As Object = cm.ExecuteScalar()
            NETCore.Database.Close(cm)
            If holder IsNot Nothing AndAlso Not IsDBNull(holder) Then
                iLocked = True
                LblInfo.Text = Ixleza.Controls.TSaver.TranslateObject("Záznam upravuje jiný uživatel, je otevřen jen pro čtení") & " (" & NETCore.Users.User.JmenoUzivatele(CInt(holder), "") & ")"
                RaiseEvent OnDisableControls()
                Return
            End If
            cm = New SqlCommand("INSERT INTO _SysRecordLocks (TableID, RecordID, ID_Uzivatel, Datum) VALUES (@T, @R, @U, GETDATE())", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@T", CInt(Table))
            cm.Parameters.AddWithValue("@R", RecordID)
            cm.Parameters.AddWithValue("@U", user)
            cm.ExecuteNonQuery()
            NETCore.Database.Close(cm)
        End If
        LblInfo.Text = Ixleza.Controls.TSaver.TranslateObject("Záznam je uzamčen pro úpravy")
        RaiseEvent OnEnableControlst()
    End Sub

    Private Sub Unlock()
        If iRecordID < 1 OrElse iLocked Then Return
        Try
            Dim cm As New SqlCommand("DELETE FROM _SysRecordLocks WHERE TableID=@T AND RecordID=@R AND ID_Uzivatel=@U", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@T", CInt(iTable))
            cm.Parameters.AddWithValue("@R", iRecordID)
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.ExecuteNonQuery()
            NETCore.Database.Close(cm)
        Catch
        End Try
        iRecordID = -1
    End Sub

    Private Sub AX_Zamek_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        iForm = Me.FindForm()
    End Sub

    Private Sub iForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles iForm.FormClosed
        Unlock()
    End Sub

End Class
