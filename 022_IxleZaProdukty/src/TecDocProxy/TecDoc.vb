Namespace TecDocProxy

End Namespace
