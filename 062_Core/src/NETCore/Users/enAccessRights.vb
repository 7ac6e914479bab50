Namespace NETCore.Users
''' <summary>Cisla opravneni (UZIVATELE_Opravneni_Seznam.ID), ktera casti overuji jmenem.</summary>
Public Enum enAccessRights
    ''' <summary>Zmena cisla karty skupiny (022 Karta_Skupiny).</summary>
    ArtCreditsMainGroup = 150
End Enum
End Namespace
