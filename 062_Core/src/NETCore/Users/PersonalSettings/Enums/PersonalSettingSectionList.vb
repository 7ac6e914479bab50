Namespace NETCore.Users.PersonalSettings.Enums
''' <summary>
''' Oddil osobniho nastaveni, ktery ShowPersonalSetting otevre.
''' </summary>
Public Enum PersonalSettingSectionList
    alerts = 0
End Enum
End Namespace
