Module d_mod_divers

    ''' <summary>
    ''' Widens only the drop-down list, and only when the longest item plus 30 exceeds the combo
    ''' width. Example: a 180-wide item on a 150-wide combo gives a 210-wide list.
    ''' </summary>
    Public Sub AutoWidth(ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        'Permet de dimensionner le contenu d'une combo pour prendre en compte l'élément le plus long
        Dim lngWCbo As Integer

        Try
            Cbo.BeginUpdate()
            If Not Cbo Is Nothing Then
                If Cbo.Items.Count > 0 Then

                    ' Picks the longest text by character count. OrderBy is stable, so among equal
                    ' lengths the last item in list order is measured.
                    Dim longestItem As String = Cbo.Items.
                        Cast(Of Infragistics.Win.ValueListItem).
                        OrderBy(Function(CboItem) CboItem.DisplayText.Length).
                        Select(Function(CboItem) CboItem.DisplayText).LastOrDefault

                    lngWCbo = 30 + Text_Width(longestItem, Cbo.Font)

                    If lngWCbo > Cbo.Width Then Cbo.DropDownListWidth = lngWCbo
                End If
            End If
        Catch ex As Exception
            If GbVisualBasic Then MessageBox.Show(ex.Message, "AutoWidth", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cbo.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Midnight values show the short date only, but midnight in year 1899 is shown empty. Other
    ''' values use the culture's general date/time pattern, and the default DateTime gives an empty
    ''' string.
    ''' </summary>
    Public Function ToDSIdate(ByRef Dt As DateTime) As String
        'Renvoi une date par défaut en chaine de caractère au format sql
        If Not Dt = Nothing Then
            If Dt.Hour = 0 And Dt.Minute = 0 And Dt.Second = 0 Then
                If Dt.Year = 1899 Then
                    ToDSIdate = String.Empty
                    Exit Function
                End If

                ToDSIdate = Dt.ToString("d") 'Format.Date)
                Exit Function
            End If

            If Dt.Equals(Nothing) Then
                ToDSIdate = String.Empty
                Exit Function
            End If

            ToDSIdate = Dt.ToString("G") 'Format.DateTime)
        Else
            ToDSIdate = String.Empty
        End If

    End Function

    Public Function ToDSItime(ByRef Dt As DateTime) As String
        'Renvoi une date par défaut en chaine de caractère au format sql
        If Not Dt = Nothing Then
            ' A time of exactly 00:00:00 is shown blank, like an empty value.
            If Dt.Hour = 0 And Dt.Minute = 0 And Dt.Second = 0 Then
                ToDSItime = String.Empty
                Exit Function
            End If

            If Dt.Equals(Nothing) Then
                ToDSItime = String.Empty
                Exit Function
            End If

            ToDSItime = Dt.ToString("T") 'Format.Time)
        Else
            ToDSItime = String.Empty
        End If

    End Function

    Public Sub d_DoEvents()

        'Permet de rendre la main à windows.
        Application.DoEvents()

    End Sub

    Public Sub d_Sleep(MilliSeconds As Integer)
        Threading.Thread.Sleep(MilliSeconds)
    End Sub

    ''' <summary>
    ''' Rounds half away from zero. Example: 1.25 to 1 decimal gives Fix(12.5 + 0.5) / 10 = 1.3, and
    ''' -1.25 gives -1.3.
    ''' </summary>
    Public Function d_Round(Nombre As Double, Decimales As Integer)
        If Nombre >= 0 Then
            d_Round = Fix(Nombre * 10 ^ Decimales + 0.5) / 10 ^ Decimales
            Exit Function
        End If

        d_Round = Fix(Nombre * 10 ^ Decimales - 0.5) / 10 ^ Decimales

    End Function

    ''' <summary>
    ''' Maps DBNull to an empty string. Any other value, including Nothing, is returned unchanged.
    ''' </summary>
    Public Function d_Vaut(Valeur As Object) As Object
        If IsDBNull(Valeur) Then
            d_Vaut = String.Empty
        Else
            d_Vaut = Valeur
        End If

    End Function

    Private ReadOnly d_Generator As New System.Random()

    ''' <summary>
    ''' Bounds may be given in either order. Random.Next excludes the upper bound, so the result
    ''' runs from MinNumber to MaxNumber - 1, or is MinNumber when both are equal. All calls share
    ''' one generator, so successive calls continue the same sequence.
    ''' </summary>
    Public Function d_RandomNumber(ByVal MaxNumber As Integer, ByVal MinNumber As Integer) As Integer
        ' if maxnumber is less than minnumber swap values
        If MinNumber > MaxNumber Then
            Dim t As Integer = MinNumber
            MinNumber = MaxNumber
            MaxNumber = t
        End If

        ' return a new random number
        Return d_Generator.Next(MinNumber, MaxNumber)

    End Function

End Module
