Module TextFunctions

    Public Const GIdDataReport As Integer = -1
    Public Const GIdSystemReport As Integer = 0
    Public Const GtAliasDataReport As String = "*D"
    Public Const GtAliasSystemReport As String = "*S"
    ''' <summary>
    ''' This is translated once, when the module is first used. A later change of language does not
    ''' update it.
    ''' </summary>
    Public GtPerso As String = d_TraduitTexte("MRT Perso :")

    Public Function GetRealReportName(ByRef tNomDocument As String) As String
        Dim iLg As Short = GtPerso.Length
        ' Drops the two-character prefix. tNomDocument must have at least two characters.
        Dim s As String = tNomDocument.Substring(2)
        If s.Trim.ToUpper.StartsWith(GtPerso.Trim.ToUpper) Then
            ' The test trims, so Remove counts from the start without leading spaces and also takes
            ' the character after the label, when there is one. Example with "MRT Perso :" (11
            ' characters): "*DMRT Perso : Ventes" gives "Ventes".
            Dim t As String = s.TrimStart
            Return t.Remove(0, Math.Min(iLg + 1, t.Length))
        Else
            Return s
        End If
    End Function
    ''' <summary>
    ''' Donner la Width d'un Text
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <param name="TextFont"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Text_Width(ByVal Text As String, ByVal TextFont As Font) As Integer
        ' TextRenderer measures with GDI as a single block, without any width limit.
        Return TextRenderer.MeasureText(Text, TextFont).Width
    End Function

    ''' <summary>
    ''' Donner la Height d'un Text
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <param name="TextFont"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Text_Height(ByVal Text As String, ByVal TextFont As Font) As Integer
        Return TextRenderer.MeasureText(Text, TextFont).Height
    End Function

    ''' <summary>
    ''' Donner la Height d'un Text avec WordWrap
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <param name="TextWidth"></param>
    ''' <param name="TextFont"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Text_WordWrapHeight(ByVal Text As String, ByVal TextWidth As Integer, ByVal TextFont As Font) As Integer
        Dim MaxSize As Size

        MaxSize.Width = TextWidth
        ' The height is unbounded so that only the width limits the layout and WordBreak decides
        ' the wrapping.
        MaxSize.Height = Integer.MaxValue

        Return TextRenderer.MeasureText(Text, TextFont, MaxSize, TextFormatFlags.WordBreak).Height
    End Function

End Module
