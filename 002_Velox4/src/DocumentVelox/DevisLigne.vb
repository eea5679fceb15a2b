' Holds one quote line as plain auto-properties with no behaviour: a drawing, texts paired with
' translated versions, two dimension sets, numbering, quantity, flags and gross and net prices.
' Nothing here computes or checks values, so whatever fills a line must keep its prices and totals
' consistent.
Namespace DocumentVelox
Public Class DevisLigne

    Public Property Drawing As System.Drawing.Image = Nothing
    Public Property Comment As String = String.Empty
    Public Property TranslatedComment As String = String.Empty
    ''' <summary>
    ''' An Integer 0 assigned to a String is converted implicitly, so each single dimension starts
    ''' as the text "0" while the combined Dimensions starts empty.
    ''' </summary>
    Public Property Dimension1 As String = 0
    Public Property Dimension2 As String = 0
    Public Property Dimensions As String = String.Empty
    ''' <summary>
    ''' The secondary dimensions follow the same rule and also start as "0".
    ''' </summary>
    Public Property SecDimension1 As String = 0
    Public Property SecDimension2 As String = 0
    Public Property SecDimensions As String = String.Empty
    Public Property Colour As String = String.Empty
    Public Property TranslatedColour As String = String.Empty
    Public Property Range As String = String.Empty
    Public Property TranslatedRange As String = String.Empty
    Public Property Name As String = String.Empty
    Public Property TranslatedName As String = String.Empty
    Public Property Reference As String = String.Empty
    ''' <summary>
    ''' Nothing given to a value type yields its default, so these Short and Integer numbers start
    ''' at 0.
    ''' </summary>
    Public Property FloorHeight As Short = Nothing
    Public Property LineNumber As Short = Nothing
    Public Property OptionNumber As Short = Nothing
    Public Property VariantNumber As Short = Nothing
    Public Property ProjectNumberPointer As Integer = Nothing
    Public Property Quantity As Single = Nothing
    ''' <summary>
    ''' For Boolean, Nothing means False, so every flag starts off.
    ''' </summary>
    Public Property PrintAfter As Boolean = Nothing
    Public Property PriceWithoutDiscount As Boolean = Nothing
    Public Property Remark As Boolean = Nothing

    Public Property Material As String = String.Empty
    Public Property TranslatedMaterial As String = String.Empty

    ''' <summary>
    ''' For Decimal, Nothing means 0; the gross group and the net group below match field for field.
    ''' </summary>
    Public Property GrossPrice As Decimal = Nothing
    Public Property GrossPriceWithOption As Decimal = Nothing
    Public Property GrossPriceSet As Decimal = Nothing
    Public Property TotalGrossPrice As Decimal = Nothing
    Public Property QtyOptUnitPrice As Decimal = Nothing

    Public Property NetPrice As Decimal = Nothing
    Public Property NetPriceWithOption As Decimal = Nothing
    Public Property NetPriceSet As Decimal = Nothing
    Public Property TotalNetPrice As Decimal = Nothing
    Public Property QtyOptNetUnitPrice As Decimal = Nothing

    ''' <summary>
    ''' A public field rather than a property, so code that reads only properties skips it.
    ''' </summary>
    Public TypeDim As Short = 0 'DimANDnoMajo.TypeDim, Ou Dimension classique 
End Class

End Namespace
