' Add creates a document record first and then opens it, while Open only opens an existing ID.
' Both build FrmInterniDoklad and show it through FormManager.ShowInWindow, differing only in the
' form's second constructor argument.
Imports Core.NETCore.Doklady.Ostatni
Imports Core.NETCore.UserInterface

Public Class PCLInterniDoklady
    Inherits Core.NETCore.Doklady.Ostatni.IxlezaInterface_InterniDoklady

    

#Region "Vlastnosti"

    ''' <summary>
    ''' Each read builds a fresh instance; nothing is cached.
    ''' </summary>
    Public Shared ReadOnly Property GetNew() As PCLInterniDoklady
        Get
            Return New PCLInterniDoklady
        End Get
    End Property

#End Region

   

    ' Vrací ID nového dokladu
    Public Overrides Function Add() As Integer

        ' The ID returned here is both passed to the new form and returned to the caller.
        Dim idNovehoDokladu As Integer = InterniDoklad.Create(-1, "")

        ' Otevre nove okno s doklade
        Dim doklad As New FrmInterniDoklad(idNovehoDokladu, True)
        FormManager.ShowInWindow(doklad, Nothing)

        Return idNovehoDokladu
    End Function


    ' Otevrení interního dokladu
    Public Overrides Sub Open(ID As Integer)
        ' Otevre nove okno s doklade
        Dim doklad As New FrmInterniDoklad(ID, False)
        FormManager.ShowInWindow(doklad, Nothing)
    End Sub


End Class
