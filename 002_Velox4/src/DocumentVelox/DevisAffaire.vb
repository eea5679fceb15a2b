Namespace DocumentVelox
    ''' <summary>
    ''' String properties start as String.Empty, so printing meets no Nothing unless a caller
    ''' assigns it. Nothing on a value type gives its default: 0, False, or Date.MinValue for the
    ''' dates, so an unset date is not null.
    ''' </summary>
    Public Class DevisAffaire

        ''' <summary>
        ''' Numéro du projet
        ''' </summary>
        Public Property ProjectNumber As Integer = 0

        ''' <summary>
        ''' Set apart from ProjectNumber; nothing here keeps the two in step.
        ''' </summary>
        Public Property TextProjectNumber As String = String.Empty

        ''' <summary>
        ''' Nom du client abrégé
        ''' </summary>
        Public Property ClientShortened As String = String.Empty
        Public Property ProjectReference1 As String = String.Empty
        Public Property ProjectReference2 As String = String.Empty

        ''' <summary>
        ''' Responsable
        ''' </summary>
        ''' <remarks>Hérité de la configuration par Default</remarks>
        Public Property Responsible As String = String.Empty

        Public Property ProjectContact As String = String.Empty

        ''' <summary>
        ''' Adresse 1
        ''' </summary>
        Public Property ProjectAddress1 As String = String.Empty


        ''' <summary>
        ''' Adresse 2
        ''' </summary>
        Public Property ProjectAddress2 As String = String.Empty

        Public Property ProjectPostCode As String = String.Empty

        Public Property ProjectTown As String = String.Empty

        Public Property ProjectPhone As String = String.Empty
        Public Property ProjectFax As String = String.Empty
        Public Property ProjectMobile As String = String.Empty
        Public Property ProjectEmail As String = String.Empty


        ''' <summary>
        ''' Date de création du projet
        ''' </summary>
        ''' <remarks>Actuelle</remarks>
        Public Property ProjectCreationDate As Date = Nothing

        ''' <summary>
        ''' Date de modification projet
        ''' </summary>
        ''' <remarks>Actuelle</remarks>
        Public Property ProjectModificationDate As Date = Nothing

        ''' <summary>
        ''' Date de soumission
        ''' </summary>
        ''' <remarks>Actuelle</remarks>
        Public Property QuoteDate As Date = Nothing
        Public Property Description As String = String.Empty
        ''' <summary>
        ''' Nothing makes this 0, which reads the same as an explicit status 0. TextStatus is not
        ''' derived from it.
        ''' </summary>
        Public Property Status As Byte = Nothing
        Public Property TextStatus As String = String.Empty
        Public Property Document As String = String.Empty


        ''' <summary>
        ''' Prix brut (suite à la tarification)
        ''' </summary>
        Public Property GrossPrice As Decimal = Nothing
        ''' <summary>
        ''' Set apart from GrossPrice; nothing in this class computes one from the other.
        ''' </summary>
        Public Property DiscountableGrossPrice As Decimal = Nothing


        ''' <summary>
        ''' Taux de remise
        ''' </summary>
        Public Property DiscountRate As Decimal = Nothing

        ''' <summary>
        ''' Somme de la remise sur Grossprice
        ''' </summary>
        Public Property DiscountSum As Decimal = Nothing

        ''' <summary>
        ''' Prix net (suite à l'application de la remise)
        ''' </summary>
        ''' <remarks>Net Price = Gross Price - Remise </remarks>
        Public Property NetPrice As Decimal = Nothing

        ''' <summary>
        ''' Somme de la TVA sur Net Price
        ''' </summary>
        Public Property VATSum As Decimal = Nothing

        ''' <summary>
        ''' Taux de TVA appliquée sur le devis
        ''' </summary>
        ''' <remarks>Par défaut </remarks>
        Public Property VATRate As Decimal = Nothing
        ''' <summary>
        ''' Each tax rate and its sum are separate properties; the caller must set both, as no sum
        ''' is worked out here.
        ''' </summary>
        Public Property TPSRate As Decimal = Nothing
        Public Property TPSSum As Decimal = Nothing
        Public Property QSTRate As Decimal = Nothing
        Public Property QSTSum As Decimal = Nothing

        ''' <summary>
        ''' Prix TTC
        ''' </summary>
        ''' <remarks>All Tax = Net Price + VATSum</remarks>
        Public Property AllTaxInclPrice As Decimal = Nothing

        ''' <summary>
        ''' Acompte
        ''' </summary>
        Public Property Deposit As Decimal = Nothing
        Public Property PriceToPay As Decimal = Nothing

        ''' <summary>
        ''' Coeficient de vente du projet
        ''' </summary>
        ''' <remarks>Récupérer par le projet parent</remarks>
        Public Property ProjectSaleCoffecient As Single = Nothing
        ''' <summary>
        ''' Not derived from VATRate; change both together or the printed rate and the figures can
        ''' differ.
        ''' </summary>
        Public Property VATRateText As String = String.Empty


        ''' <summary>
        ''' Gamme préférentielle
        ''' </summary>
        Public Property PreferedRange As String = String.Empty

        Public Property MIPreferedColour As String = String.Empty
        Public Property OptPreferedColour As String = String.Empty

        ''' <summary>
        ''' Defaults to 0 through Nothing.
        ''' </summary>
        Public Property ScaleDrawing As Short = Nothing
        ''' <summary>
        ''' Defaults to False through Nothing.
        ''' </summary>
        Public Property DimensionalDrawing As Boolean = Nothing
        ''' <summary>
        ''' Both limits default to 0 through Nothing.
        ''' </summary>
        Public Property MaxWidth As Single = Nothing
        Public Property MaxHeight As Single = Nothing

    End Class
End Namespace
