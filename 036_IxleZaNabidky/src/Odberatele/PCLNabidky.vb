' Implements the customer-offer interface with modal WinForms flows. Add gets the customer and
' recipient either from frmAddNabidka or from its arguments. It then creates the offer record with
' Nabidka.Create, using the current session, user and centre, and opens the record in
' NabidkaOdberatel for editing. Open shows an existing offer the same way, without the creation
' step. Every method reports exceptions through ErrorHandler.HandleErr, returns -1 or False, and
' disposes each form it constructed in Finally.
Imports IxleZa.Nabidky.Dodavatele

Namespace Odberatele
    Public Class PCLNabidky
        Implements Core.NETCore.Nabidky.Odberatele.IxlezaInterface_Nabidky

        ''' <summary>
        ''' Each read returns a new instance; the class holds no fields, so instances are
        ''' interchangeable.
        ''' </summary>
        Public Shared ReadOnly Property GetNew() As PCLNabidky
            Get
                Return New PCLNabidky
            End Get
        End Property

        ''' <summary>
        ''' Zalozi novou nabidku, ve ktere je potreba nasetovat Odberatele a Prijemce
        ''' </summary>
        ''' <returns>ID nove vzniklé nabídky, nebo "-1" except</returns>
        ''' <remarks></remarks>
        Public Function Add() As Integer Implements Core.NETCore.Nabidky.Odberatele.IxlezaInterface_Nabidky.Add
            Dim F As frmAddNabidka = Nothing
            Dim NabidkaForm As NabidkaOdberatel = Nothing

            Try
                F = New frmAddNabidka
                If F.ShowDialog = DialogResult.OK Then
                    Dim lID As Integer
                    ' The record is created before the editor opens, with the current user ID
                    ' passed twice. Cancelling the editor below only turns the result into -1;
                    ' nothing in this method removes the created record.
                    lID = Core.NETCore.Nabidky.Odberatele.Nabidka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, F.IDOdberatel, F.IDPrijemce, Core.CurrentConnection.mdCurrent.User.ID, Core.CurrentConnection.mdCurrent.User.ID, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, Now)
                    NabidkaForm = New NabidkaOdberatel(lID, True)
                    If NabidkaForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Return lID
                    Else
                        Return -1
                    End If
                Else
                    Return -1
                End If
            Catch ex As Exception
                ' HandleErr receives the exception together with the current method's metadata; -1
                ' then tells the caller that no offer was confirmed.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return -1
            Finally
                ' Either form may still be Nothing if the exception happened before it was
                ' constructed, hence the checks before Dispose.
                If NabidkaForm IsNot Nothing Then NabidkaForm.Dispose()
                If F IsNot Nothing Then F.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Zalozi novou nabidku s konkretnim Prijemce a Odberatelem
        ''' </summary>
        ''' <param name="IDOdberatel">Nastavi odberatele ze seznamu mych kontaktu</param>
        ''' <param name="IDPrijemce">Nastavi prijemce z Kontaktu(IDOdberatel) nebo pobocky(IDOdberatel)</param>
        ''' <returns>ID nove vzniklé nabídky, nebo "-1" except</returns>
        ''' <remarks></remarks>
        Public Function Add(IDOdberatel As Integer, IDPrijemce As Integer) As Integer Implements Core.NETCore.Nabidky.Odberatele.IxlezaInterface_Nabidky.Add
            Dim NabidkaForm As NabidkaOdberatel = Nothing

            Try
                ' Same creation and editing path as the parameterless Add, but the customer and
                ' recipient IDs come straight from the caller without any selection dialog.
                Dim lID As Integer = Core.NETCore.Nabidky.Odberatele.Nabidka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDOdberatel, IDPrijemce, Core.CurrentConnection.mdCurrent.User.ID, Core.CurrentConnection.mdCurrent.User.ID, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, Now)
                NabidkaForm = New NabidkaOdberatel(lID, True)
                If NabidkaForm.ShowDialog = DialogResult.OK Then
                    Return lID
                Else
                    Return -1
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return -1
            Finally
                If NabidkaForm IsNot Nothing Then NabidkaForm.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Otevre vybranou nabidku pro prohlizeni
        ''' </summary>
        ''' <param name="ID">ID nabidky</param>
        ''' <returns>"False" except</returns>
        ''' <remarks></remarks>
        Public Function Open(ID As Integer) As Boolean Implements Core.NETCore.Nabidky.Odberatele.IxlezaInterface_Nabidky.Open
            Dim Form As NabidkaOdberatel = Nothing

            Try
                ' False opens the existing offer rather than a newly created one. Any result other
                ' than OK, and any exception, both yield False.
                Form = New NabidkaOdberatel(ID, False)
                If Form.ShowDialog = DialogResult.OK Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return False
            Finally
                If Form IsNot Nothing Then Form.Dispose()
            End Try
        End Function

    End Class
End Namespace
