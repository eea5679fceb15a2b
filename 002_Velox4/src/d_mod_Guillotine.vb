Option Explicit On

Imports Velox4.v_mod_Dessin

Module d_mod_Guillotine

    ''' <summary>
    ''' Pose une guillotine sur les éléments actifs : 21 haute (GenreOuvrant 23), 22 basse (24).
    ''' SigleOuvrant en tire GbGuillotineH ou GbGuillotineB pour le tracé.
    ''' </summary>
    Public Sub DessinGuillautine(ByVal Index As Short)
        Dim i As Short

        If PremierActif < 0 Then Exit Sub
        For i = PremierActif To DernierActif
            If Actif(i) And CasSpeciaux(i) >= 0 Then
                GenreOuvrant(i) = Index + 2
                CasSpeciaux(i) = (CasSpeciaux(i) \ 10) * 10
            End If
            Actif(i) = False
        Next
        AnalyseForme()
        Retrace(True, False, FrmMajDessin.PicElement, True, -1, False, Nothing, Nothing, True, False)
    End Sub

End Module
