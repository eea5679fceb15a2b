' Gathers a quote's customer, project and line list, while clsRegroupement keeps group labels with
' cumulative gross and net amounts in three lists.
Namespace DocumentVelox
Public Class clsRegroupement
    Public Property tLibelleGrp As New List(Of String)
    Public Property sBrutCumuleGrp As New List(Of Single)
    Public Property sNetCumuleGrp As New List(Of Single)
    ''' <summary>
    ''' Empties the three lists together.
    ''' </summary>
    Public Sub Clear()
        tLibelleGrp.Clear()
        sBrutCumuleGrp.Clear()
        sNetCumuleGrp.Clear()
    End Sub
End Class
Public Class DevisVelox
    Public Property Client As New DevisClient
    Public Property Affaire As New DevisAffaire
    Public Property Lignes As List(Of DevisLigne) = New List(Of DevisLigne)



End Class

End Namespace
