' Gives three banks the codes 1 to 3. An unset eBanky variable holds 0, which matches no member.
Option Explicit On
Imports System.Xml.Serialization


Namespace ixtavik

    Public Enum eBanky
        CityBank = 1
        CSOB = 2
        ZivnoBanka = 3
    End Enum

End Namespace
