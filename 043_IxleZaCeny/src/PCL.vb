' Implements the interface by opening three forms modally, each disposed once the user closes it.
Imports System.Windows.Forms
Imports Core.NETCore.Ceny
Public Class PCL
    Implements IxlezaInterface_SpravaCen

    ''' <summary>
    ''' Typed As Object, so callers must cast the result to the interface; each read creates a new
    ''' instance.
    ''' </summary>
    Public Shared ReadOnly Property GetInterface As Object
        Get
            Return New PCL()
        End Get
    End Property

    Public Sub ShowUI_RCPravidla() Implements IxlezaInterface_SpravaCen.ShowUI_RCPravidla
        Dim mdi As New frmRCRules()
        ' ShowDialog blocks until the form closes, and modal forms are not disposed automatically,
        ' hence the explicit Dispose.
        mdi.ShowDialog()
        mdi.Dispose()

    End Sub

    Public Sub ShowUI_ImportMOCGroups() Implements IxlezaInterface_SpravaCen.ShowUI_ImportMOCGroups
        Dim mdi As New ImportMOCSkupiny(-1)
        mdi.ShowDialog()
        mdi.Dispose()
    End Sub

    Public Sub ShowUI_ImportPCGroups() Implements IxlezaInterface_SpravaCen.ShowUI_ImportPCGroups
        Dim mdi As New FrmImportCen(-1)
        mdi.ShowDialog()
        mdi.Dispose()
    End Sub
End Class
