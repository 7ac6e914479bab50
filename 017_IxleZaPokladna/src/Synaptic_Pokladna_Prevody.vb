' Declares an empty public class that has no members or behaviour.
Imports Ixleza.Controls
Public Class Synaptic_Pokladna_Prevody

End Class
