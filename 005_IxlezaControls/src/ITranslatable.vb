''' <summary>
''' Assembly-only contract: each implementer provides one parameterless Translate routine.
''' </summary>
Friend Interface ITranslatable
    Sub Translate()
End Interface
