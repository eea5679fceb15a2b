''' <summary>
''' One shared Single, which stays zero until assigned.
''' </summary>
Module x_mod_DiversDevis
    Public GsPositionBloc As Single
End Module
