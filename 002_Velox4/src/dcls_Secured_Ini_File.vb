''' <summary>
''' Reading modes of the protected settings files. APISensible reads the value as text through
''' the profile API (d_cls_IniFiles.API_ReadIniFile), so its value is the text type code.
''' </summary>
Public Class dcls_Secured_Ini_File

    Public Enum IniMode As Short
        APISensible = VariantType.String
    End Enum

End Class
