' Holds state shared across the program: text-formatting and colour code strings, a list of
' variable definitions, and default layout values for margins, drawing, block position and frame.
' The only logic here is the EvralixTypeVariable record, which is built either empty or as a copy
' of another one, and Faire_Max, which builds a zero mask for a given number of digits. Strict and
' explicit typing are switched on, so every conversion in this file must be written out.
Option Strict On
Option Explicit On

Module v_mod_Devis

    Private Const MiId As Integer = 0
    Private Const MotTable As Byte = 1
    Private Const MotChamp As Byte = 2
    Private Const MotType As Byte = 3
    Private Const MoiTaille As Byte = 4
    Private Const MoOIndiceDivers As Byte = 5

    Public SOULON As String
    Public SOULOFF As String
    Public GRASON As String
    Public GRASOFF As String
    Public ITALON As String
    Public ITALOFF As String
    Public SPAGE As String
    Public TAIL As String
    Public POSIT As String
    Public VTEST As String
    Public VBOUCLE As String

    '=== Couleurs possibles 
    Public vlRouge As String
    Public vlVert As String
    Public vlBleu As String
    Public vlJaune As String
    Public vlNoir As String
    Public vlMagenta As String
    Public vlCyan As String
    Public vlBlanc As String
    Public vlUser01 As String
    Public vlUser02 As String
    Public vlUser03 As String
    Public vlUser04 As String


    '=== Déclaration des Variables 
    Public ListeVariables As New List(Of EvralixTypeVariable)

    '=== Modèle de définition d'une variable
    Public Class EvralixTypeVariable
        Public Property Id As Short
        Public Property TailleChamp As Short
        Public Property Table As String
        Public Property Champ As String
        Public Property Abrege As String
        Public Property TypeChamp As String
        Public Property Description As String
        Public Property IndiceDivers As Byte

        ''' <summary>
        ''' Calling Clear here makes every string property start as String.Empty rather than
        ''' Nothing, so callers can concatenate or compare them without null checks.
        ''' </summary>
        Public Sub New()
            Clear()
        End Sub

        ''' <summary>
        ''' Copies each of the eight properties one by one; Variable must not be Nothing or the
        ''' first read throws NullReferenceException. All properties are Short, Byte or immutable
        ''' String, so later changes to the source never show through the copy.
        ''' </summary>
        Public Sub New(Variable As EvralixTypeVariable)
            Me.Id = Variable.Id
            Me.TailleChamp = Variable.TailleChamp
            Me.IndiceDivers = Variable.IndiceDivers
            Me.Abrege = Variable.Abrege
            Me.Description = Variable.Description
            Me.Table = Variable.Table
            Me.Champ = Variable.Champ
            Me.TypeChamp = Variable.TypeChamp
        End Sub

        ''' <summary>
        ''' Resets numbers to 0 and strings to String.Empty, the same state the parameterless
        ''' constructor gives, so one instance can be reused instead of building a new one.
        ''' </summary>
        Public Sub Clear()
            Id = 0
            TailleChamp = 0
            IndiceDivers = 0
            Abrege = String.Empty
            Description = String.Empty
            Table = String.Empty
            Champ = String.Empty
            TypeChamp = String.Empty
        End Sub
    End Class
   
    Public GiCouleurDefinie1 As Integer
    Public GiCouleurDefinie2 As Integer
    Public GiCouleurDefinie3 As Integer
    Public GiCouleurDefinie4 As Integer

    Public GiNombreVariables As Integer

    Private bDejaVar As Boolean

    '=== Valeurs par défaut dans les différentes parties
    Public GsMargeGauche_enCM As Single

    ''' <summary>
    ''' The centimetre and pixel margins are kept as separate globals, and nothing in this module
    ''' converts one to the other, so whoever sets one must keep its partner in step.
    ''' </summary>
    Public GiMargeGauche_enPixels As Integer

    Public GsMargeDroite_enCM As Single

    Public GiMargeDroite_enPixels As Integer

    Public GoDessinType As Byte

    Public GiDessinEchelle As Integer
    Public GbDessinCote As Boolean

    Public GsDessinLMax As Single
    Public GsDessinHMax As Single

    Public GsBlocPosition As Single
    Public GsBlocReserve As Single

    Public GbCadreGauche As Boolean

    Public GbCadreDroite As Boolean

    Public GbCadreHaut As Boolean

    Public GbCadreBas As Boolean

    Public GoCadreEpaisseur As Byte


    ''' <summary>
    ''' Returns a mask of iVal zeros, with a space every three digits counted from the right, for 1
    ''' to 12; for example 7 gives "0 000 000". Zero falls to Case Else, where StrDup(0, "0") gives
    ''' an empty string, and 13 or more gives plain zeros with no spaces.
    ''' </summary>
    Public Function Faire_Max(ByVal iVal As Integer) As String

        ' Lets pending window messages be processed before the mask is built, which means other
        ' event handlers may run during this call.
        Application.DoEvents()

        ' The clamp is needed because StrDup throws an ArgumentException for a negative count, so
        ' negative input gives the same empty mask as zero.
        If iVal < 0 Then iVal = 0

        Select Case iVal
            Case 1 : Return "0"
            Case 2 : Return "00"
            Case 3 : Return "000"
            Case 4 : Return "0 000"
            Case 5 : Return "00 000"
            Case 6 : Return "000 000"
            Case 7 : Return "0 000 000"
            Case 8 : Return "00 000 000"
            Case 9 : Return "000 000 000"
            Case 10 : Return "0 000 000 000"
            Case 11 : Return "00 000 000 000"
            Case 12 : Return "000 000 000 000"
            Case Else : Return StrDup(iVal, "0")
        End Select

    End Function

End Module
