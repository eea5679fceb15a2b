''' <summary>
''' Queries the in-memory DataTableWorkLignes for counts, maxima and entry orders of work lines,
''' which are identified by iNumero1, iNumeroVar and iNumero2 and sequenced by lOrdreSaisie. Most
''' lookups return 0 when the table is empty, but a filtered maximum uses LINQ Max, which throws
''' when a non-empty table has no matching row. lig_TrouverOrdreSaisieSuivant is the only method
''' that writes to the table, shifting later orders to open a gap.
''' </summary>
Module v_mod_Lignes

    Public Function lig_TrouverNombreLignes() As Int16
        If DataTableWorkLignes.Rows.Count > 0 Then
            ' Counts only rows with a nonzero lCompteur; a count above 32767 would overflow the
            ' Int16 result.
            lig_TrouverNombreLignes = (From Wl As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                Where Wl.lCompteur <> 0 _
                                Select Wl).Count
        Else
            lig_TrouverNombreLignes = 0
        End If
    End Function

    Public Function lig_TrouverNumeroVarLePlusGrand(ByVal Numero1 As Integer) As Integer
        If DataTableWorkLignes.Rows.Count > 0 Then
            lig_TrouverNumeroVarLePlusGrand = (From Wl As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                            Where Wl.iNumero1 = Numero1 _
                                            Select Wl.iNumeroVar).Max
        Else
            lig_TrouverNumeroVarLePlusGrand = 0
        End If

    End Function

    Public Function lig_TrouverNumero1LePlusGrand() As Integer
        If DataTableWorkLignes.Rows.Count > 0 Then
            lig_TrouverNumero1LePlusGrand = (From Wl As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                Where Wl.lCompteur <> 0 _
                                Select Wl.iNumero1).Max
        Else
            lig_TrouverNumero1LePlusGrand = 0
        End If
    End Function

    Public Function lig_TrouverOrdreSaisie(ByVal Numero1 As Integer, Optional ByVal NumeroVar As Integer = 0) As Integer
        ' A negative Numero1 returns the order of the first row with a nonzero lCompteur in table
        ' order, not the smallest order. Otherwise the row must match both numbers, with NumeroVar
        ' defaulting to 0, and no match gives 0.
        If Numero1 < 0 Then
            lig_TrouverOrdreSaisie = (From OrdSaisie As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                  Where OrdSaisie.lCompteur <> 0 _
                                 Select OrdSaisie.lOrdreSaisie).FirstOrDefault
        Else
            lig_TrouverOrdreSaisie = (From OrdSaisie As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                Where OrdSaisie.iNumero1 = Numero1 _
                                And OrdSaisie.iNumeroVar = NumeroVar _
                                Select OrdSaisie.lOrdreSaisie).FirstOrDefault
        End If
    End Function

    Public Function lig_TrouverOrdreSaisieLePlusGrand(Optional ByVal Numero1 As Integer = -1, Optional ByVal NumeroVar As Integer = -1) As Integer
        If DataTableWorkLignes.Rows.Count > 0 Then
            ' Starts from the maximum over all rows, which is kept only when Numero1 is left at
            ' -1.
            lig_TrouverOrdreSaisieLePlusGrand = (From OrdSaisie As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                                     Select OrdSaisie.lOrdreSaisie).Max
            If Numero1 >= 0 Then
                ' When only Numero1 is given, NumeroVar stays -1, so the filter looks for
                ' iNumeroVar = -1. For example, Numero1 5 with NumeroVar 2 takes the largest order
                ' among rows 5/2.
                lig_TrouverOrdreSaisieLePlusGrand = (From OrdSaisie As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                                     Where OrdSaisie.iNumero1 = Numero1 _
                                                     And OrdSaisie.iNumeroVar = NumeroVar _
                                                     Select OrdSaisie.lOrdreSaisie).Max
            End If
        Else
            lig_TrouverOrdreSaisieLePlusGrand = 0

        End If
    End Function

    Function lig_TrouverOrdreSaisieSuivant(ByVal OrdreSaisieActuel As Integer) As Integer

        Dim NouvelOrdre As Integer

        ' With no higher order after the current one, the result is current + 100, so 400 gives
        ' 500.
        NouvelOrdre = OrdreSaisieActuel + 100

        Dim iwt As DF_Travail.tbl_WorkLignesRow = (From OrdSaisie As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes _
                                                Where OrdSaisie.lOrdreSaisie > OrdreSaisieActuel _
                                            Order By OrdSaisie.lOrdreSaisie Select OrdSaisie).FirstOrDefault

        If dsiDATA.RecordExist(iwt) Then
            If Not iwt.IslOrdreSaisieNull Then
                If iwt.lOrdreSaisie - OrdreSaisieActuel < 2 Then
                    ' Every order above the current one moves up by 100, iwt included, so the
                    ' midpoint below uses iwt's shifted value and the relative order of rows is
                    ' kept.
                    For Each Wl As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes
                        If Not Wl.IslOrdreSaisieNull AndAlso Wl.lOrdreSaisie > OrdreSaisieActuel Then
                            Wl.lOrdreSaisie += 100
                        End If
                    Next
                End If
                NouvelOrdre = iwt.lOrdreSaisie
                ' Takes the midpoint with the next higher order. Current 200 and next 300 give
                ' 250. Next 201 first moves the higher orders up by 100, so 301 gives 250.
                NouvelOrdre = OrdreSaisieActuel + (NouvelOrdre - OrdreSaisieActuel) \ 2
            End If
        End If

        Return NouvelOrdre

    End Function

    Function lig_TrouverNumero2LePlusGrand(ByVal Numero1 As Integer, ByVal NumeroVar As Integer) As Integer
        If DataTableWorkLignes.Rows.Count > 0 Then
            ' Largest iNumero2 within one Numero1 and NumeroVar pair, with the same empty-match
            ' behaviour as the other filtered maxima.
            lig_TrouverNumero2LePlusGrand = (From Wl In DataTableWorkLignes _
                                Where Wl.iNumero1 = Numero1 And Wl.iNumeroVar = NumeroVar _
                                Select Wl.iNumero2).Max
        Else
            lig_TrouverNumero2LePlusGrand = 0
        End If
    End Function

End Module
