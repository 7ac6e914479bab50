' Static entry points for offers in the NABIDKY table. Each Add overload reserves a new ID with
' Database.NewID, opens the Nabidka form modally and returns that ID only when the form is
' confirmed. Edit opens an existing offer. Delete removes the offer row and its rows in
' NABIDKY_Polozky through ADO commands on the current connection.
Namespace Dodavatele
    Public Class PCL

        ''' <summary>
        ''' Vytvoří novou nabídku a zobrazí ji.
        ''' </summary>
        ''' <returns>Pøi úspìchu vrací ID nabídky, jinak (-1).</returns>
        Public Overloads Shared Function Add() As Int32
            Dim ID As Integer
            Dim Fo1 As Nabidka

            ' The ID is reserved before the form opens, so a cancelled form returns -1 and the
            ' reserved value is not handed back to the caller.
            ID = Core.NETCore.Database.NewID("NABIDKY")
            Fo1 = New Nabidka(ID, True)
            If Fo1.ShowDialog() = DialogResult.OK Then
                Add = ID
            Else
                Add = -1
            End If
            ' ShowDialog does not dispose the form when it closes, so it is disposed here once the
            ' result has been read.
            Fo1.Dispose()

        End Function

        ''' <summary>
        ''' Vytvoøi novou nabídku a zobrazí ji
        ''' </summary>
        ''' <param name="IDKontakt">ID Kontakt/Odberatel</param>
        ''' <returns>ID nabidky nebo -1</returns>
        Public Overloads Shared Function Add(ByVal IDKontakt As Int32) As Int32
            Dim ID As Integer
            Dim Fo1 As Nabidka

            ID = Core.NETCore.Database.NewID("NABIDKY")
            Fo1 = New Nabidka(ID, IDKontakt, True)
            If Fo1.ShowDialog() = DialogResult.OK Then
                Add = ID
            Else
                Add = -1
            End If
            Fo1.Dispose()
        End Function


        ''' <summary>
        ''' otevøe formuláø Nábídka
        ''' </summary>
        ''' <param name="ID">Integer identifikator NABIDKY.ID</param>
        ''' <returns>Boolean : True pri potvrzeni formulare, jinak False</returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function Edit(ByVal ID As Int32) As Boolean
            Dim Fo1 As Nabidka

            Fo1 = New Nabidka(ID, False)
            ' Using disposes the form even though both branches return from inside the block.
            Using Fo1
                If Fo1.ShowDialog() = DialogResult.OK Then
                    Return True
                Else
                    Return False
                End If
            End Using
        End Function

        Public Overloads Shared Function Delete(ByVal ID As Int32) As Boolean
            Try
                Dim RS As New ADODB.Recordset
                ' Recordset.Open runs each DELETE as a command. An exception from either statement
                ' makes the method return False, otherwise it returns True.
                RS.Open("DELETE NABIDKY WHERE ID=" & ID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                RS.Open("DELETE NABIDKY_Polozky WHERE ID_Nabidka=" & ID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Overloads Shared Function List() As Int32
        End Function

        Public Overloads Shared Function List(ByVal IDKontakt As Int32) As Int32
        End Function

    End Class
End Namespace
