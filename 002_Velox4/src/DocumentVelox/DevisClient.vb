Namespace DocumentVelox
''' <summary>
''' Plain data holder for a quote's customer. The properties have no checks, so any value, Nothing
''' included, can still be assigned after construction.
''' </summary>
Public Class DevisClient

    ''' <summary>
    ''' Codification abrégée du client
    ''' </summary>
    Public Property Shortened() As String

    ''' <summary>
    ''' Adressligne 1, nom de la societé
    ''' </summary>
    Public Property ClientAddress1() As String

    ''' <summary>
    ''' Adresslignes 2, Adresse de la société
    ''' </summary>
    Public Property ClientAddress2() As String

    ''' <summary>
    ''' Civilite du client
    ''' </summary>
    Public Property Title() As String

    ''' <summary>
    ''' Civilite traduite suivant le pays
    ''' </summary>
    Public Property TranslatedTitle() As String

    ''' <summary>
    ''' Code postal
    ''' </summary>
    Public Property ClientPostCode() As String

    ''' <summary>
    ''' Coefficient de vente
    ''' </summary>
    Public Property ClientSaleCoefficient() As Single

    ''' <summary>
    ''' Nom du contact
    ''' </summary>
    Public Property ClientContact() As String

    ''' <summary>
    ''' Commentaire
    ''' </summary>
    Public Property Miscellaneous1() As String

    ''' <summary>
    ''' Commentaire
    ''' </summary>
    Public Property Miscellaneous2() As String

    ''' <summary>
    ''' Commentaire
    ''' </summary>
    Public Property Miscellaneous3() As String

    ''' <summary>
    ''' Commentaire
    ''' </summary>
    Public Property Miscellaneous4() As String

    ''' <summary>
    ''' Nom de la ville
    ''' </summary>
    Public Property ClientTown() As String

    ''' <summary>
    ''' NOm du client'
    ''' </summary>
    Public Property ClientName() As String

    ''' <summary>
    ''' Reference du client
    ''' </summary>
    Public Property ExternalReference() As String

    ''' <summary>
    ''' Remise du client
    ''' </summary>
    Public Property ClientDiscount() As Single

    ''' <summary>
    ''' Telecopieur
    ''' </summary>
    Public Property Fax() As String

    ''' <summary>
    ''' E-Mail
    ''' </summary>
    Public Property Email() As String

    ''' <summary>
    ''' Téléphone
    ''' </summary>
    Public Property Phone() As String

    ''' <summary>
    ''' Téléphones
    ''' </summary>
    Public Property Phone1() As String

    ''' <summary>
    ''' Téléphones
    ''' </summary>
    Public Property Phone2() As String

    ''' <summary>
    ''' Téléphones
    ''' </summary>
    Public Property Phone3() As String

    ''' <summary>
    ''' Téléphones
    ''' </summary>
    Public Property Phone4() As String

    ''' <summary>
    ''' Téléphone Portable
    ''' </summary>
    Public Property Mobile() As String

    ''' <summary>
    ''' Without these lines an auto-property String would start as Nothing. Any String property
    ''' added to the class needs its own line here to keep every text field empty rather than
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        ' The assignments are independent, so their order does not matter.
        Shortened = String.Empty
        ClientAddress1 = String.Empty
        ClientAddress2 = String.Empty
        Title = String.Empty
        TranslatedTitle = String.Empty
        ClientPostCode = String.Empty
        ' A Single already starts at 0, so this line and the ClientDiscount one only make the
        ' starting value explicit.
        ClientSaleCoefficient = 0
        ClientContact = String.Empty
        Miscellaneous1 = String.Empty
        Miscellaneous2 = String.Empty
        Miscellaneous3 = String.Empty
        Miscellaneous4 = String.Empty
        ClientTown = String.Empty
        ClientName = String.Empty
        ExternalReference = String.Empty
        ClientDiscount = 0
        Fax = String.Empty
        Email = String.Empty
        Phone = String.Empty
        Phone1 = String.Empty
        Phone2 = String.Empty
        Phone3 = String.Empty
        Phone4 = String.Empty
        Mobile = String.Empty

    End Sub

End Class
End Namespace
