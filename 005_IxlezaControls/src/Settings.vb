' Holds a single process-wide text rendering hint in a shared field that callers can read or
' replace.
Option Strict On
Option Explicit On

Public Class Settings

    Private Shared _TextRendering As System.Drawing.Text.TextRenderingHint

    ''' <summary>
    ''' Runs once before any shared member is used, so the first read returns AntiAliasGridFit.
    ''' </summary>
    Shared Sub New()
        TextRendering = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
    End Sub

    Public Shared Property TextRendering() As System.Drawing.Text.TextRenderingHint
        Get
            Return _TextRendering
        End Get
        Set(ByVal value As System.Drawing.Text.TextRenderingHint)
            _TextRendering = value
        End Set
    End Property

End Class
