Namespace Setting
''' <summary>
''' Nastaveni telefonni ustredny (sekce HW_PBX), radek Z_SYSTEM_GLOBAL_SETTING 200002001.
''' </summary>
Public Class SettingForPBX
    ''' <summary>
    ''' Pouzite rozhrani ustredny; chybejici radek nebo NULL = zadna ustredna.
    ''' </summary>
    Public Shared ReadOnly Property UsedPBXInterfaceType() As NETCore.Hardware.PBX.PBXInterfaceType
        Get
            Return Globalni.CeleCislo(200002001)
        End Get
    End Property
End Class
End Namespace
