''' <summary>
''' Declares an empty class, accessible only within its assembly, with no members.
''' </summary>
Friend Class teseFrm_Akce

End Class
