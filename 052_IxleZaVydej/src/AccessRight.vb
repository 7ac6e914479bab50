''' <summary>
''' Opravneni, ktera cast Vydej overuje jmenem (Core.NETCore.Users.AccessRightManager.OveritOpravneni).
''' Cislo prava zadny soubor neuvadi; je zvoleno mimo cisla, ktera pouzivaji ostatni casti.
''' </summary>
Friend Enum AccessRight
    EditaceDokladovBezKontroly = 5201
End Enum
