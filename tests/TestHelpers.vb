Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>What the screens' tests share: one value read from the database, a control found by name.</summary>
Public Module TestHelpers
    Public Function Value(Sql As String, Optional ID As Integer = 0) As Object
        Using cn = Core.NETCore.Database.Connection
            Dim cm As New SqlCommand(Sql, cn)
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteScalar()
        End Using
    End Function

    Public Function Find(Of T As Control)(c As Control, Name As String) As T
        Return CType(c.Controls.Find(Name, True).First(), T)
    End Function

    Private _MainWindow As IxleZa._7.Client.MainForm

    ''' <summary>
    ''' 020's main window, as IxlezaAppFramework builds it after the login (behind the licence
    ''' check): one for the run, made again if a test closed it.
    ''' </summary>
    Public ReadOnly Property MainWindow As IxleZa._7.Client.MainForm
        Get
            If _MainWindow Is Nothing OrElse _MainWindow.IsDisposed Then
                ' The start sets the connect window's language (English) before it builds the window.
                Dim Language = Ixleza.Controls.TSaver.ActiveLanguage
                If Language = Ixleza.Controls.TSaver.Languages._NA Then Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.en
                Try
                    _MainWindow = New IxleZa._7.Client.MainForm
                    ' Shown as the start shows it: the parts' windows open inside it.
                    _MainWindow.Show()
                    ' Mono's MDI throws when ChildClose takes a closed child out of the window
                    ' (MdiWindowManager); the error goes to the error handler instead of ending the run.
                    AddHandler Application.ThreadException, Sub(s, e) Core.NETCore.UI.ErrorHandler.HandleErr(e.Exception, Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Ixleza.Controls.TSaver.ActiveLanguage = Language
                End Try
            End If
            Return _MainWindow
        End Get
    End Property
End Module
