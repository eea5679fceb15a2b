Option Strict On
Option Explicit On

Module d_mod_VarSub

    Public GtFichierDSI As String

    Public Const vbNum As Byte = &HFF
    Public GbVisualBasic As Boolean

    Public GbUpdCaptionDate As Boolean

    Public Const Go_FctLog_Velox As Byte = 1
    Public Const Go_FctLog_Tools As Byte = 2


    'Variables utilisées par la fonction FormateNumérique
    'Intl de Windows: séparateurs de format numérique
    Public GftSepDecimal As String
    Public GftSepThousand As String
    Public GftSepList As String
    Public GftCurrency As String         'Symbole devise utilisé par WINDOWS
    Public GftCurrencyInt As String      'Symbole VELOX4, repris de Symbole devise

    Public GtSeparateur As String

    Public GtEncadrement As String
    Public GtEncadrementSeparateur As String

    '-------------------------------------------------------------------
    '--    Based on native MID Function for extracting msiscellaneous
    '--- numbers from a string).
    '-------------------------------------------------------------------
    Public Function NumVal(ByVal Text As String) As Double
        Dim StrNum As String = ""
        Dim StrText As String
        StrText = Text
        Dim CntChar As Integer
        Dim LgrChar As Integer
        If StrText.Length > 0 Then
            Dim StrChar As String
            LgrChar = StrText.Length
            ' Empty text skips the loop and Val("") gives 0.
            For CntChar = 1 To LgrChar
                ' B5029@
                ' PASX-830, 10/01/2019, VELOX-4- oubli de séparateur décimal et milliers lors de l’installation windows en anglais.
                StrChar = Mid(StrText, CntChar, 1)
                ' Only digits, "-" and the regional decimal separator are kept, with the separator
                ' mapped to "." for Val. Thousands separators, spaces and currency symbols are
                ' dropped, so "1 234,56 €" with "," as decimal gives "1234.56".
                Select Case StrChar
                    Case "0" To "9", "-"
                        StrNum += StrChar
                    Case GftSepDecimal
                        StrNum += "."
                End Select
            Next CntChar
        End If
        NumVal = Val(StrNum)
        ' E5029

    End Function

    '-------------------------------------------------------------------
    '--    Usage:  Used to Val a text with separator thousands according Windows Local Info
    '--    Code changed 16/09/2016, avoid using VisualBasic.Val with separator thousands when converting french separator
    '-------------------------------------------------------------------
    Public Function d_txtNumVal(ByVal Text As String) As Double
        If IsNumeric(Text) Then
            Dim tmpText As String = Text
            ' The thousands separator must be removed before the decimal one is replaced. With "."
            ' for thousands and "," for decimal, "1.234,5" becomes "1234,5" and then "1234.5". In
            ' the reverse order it would end as "12345".
            If GftSepThousand <> "" Then tmpText = tmpText.Replace(GftSepThousand, "")
            If GftSepDecimal <> "." Then tmpText = tmpText.Replace(GftSepDecimal, ".")
            Return Val(tmpText)
        Else
            ' Nothing is passed on as an empty string, which yields 0.
            Return NumVal(If(Text, ""))
        End If
    End Function


    Public Sub d_InitDSI(ByVal FonctionLogiciel As Byte)
        GtFichierDSI = GtCheminDataUser & "~DSI.dat"

        ' B6004@
        ' 02/12/2018, Tâche 16 CQP : Velox 4.1- Problème de langues si installation Windows allemand
        ' Lecture dans S_Log_LangueEcran dans l'enregistrement PS-Log
        ' Attention : Lecture dans ~Log.dat car, s'il y a plusieurs utilisateurs, la langue peut être différente
        GoLangueEcran = CType(ReadFlag("S_Log_LangueEcran"), d_mod_Traductions.Go_Langue)

        ' Only these two languages set a secondary language. For any other, GoLangueEcranSec keeps
        ' its earlier value.
        Select Case GoLangueEcran
            Case Go_Langue.NDL_NDL
                GoLangueEcranSec = Go_Langue.NDL_BEL
            Case Go_Langue.ESP_CAT
                GoLangueEcranSec = Go_Langue.ESP_ESP
        End Select
        ' E6004



        GoFctLog = CType(FonctionLogiciel, d_mod_Traductions.Go_FctLog)

        Select Case GoFctLog
            Case Is = Go_FctLog.Param
                GftFctLog = "V"
            Case Is = Go_FctLog.Elev
                GftFctLog = "T"
            ' Any other code leaves GftFctLog unchanged.
            Case Else
                Debugger.Break()
        End Select

        d_TraduitNomModule()

        ' 29/06/2018, lecture des séparateurs windows placés en initialisation
        d_ReadConfigIntl()

    End Sub

    ' 29/06/2018, lecture des séparateurs windows placés en initialisation
    Public Sub d_ReadConfigIntl()

        ' The culture is read once per call, so later regional changes need another call.
        GftSepThousand = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator
        GftSepDecimal = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        GftSepList = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        GftCurrency = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol

        ' If the two separators were equal, a number could not be split into whole and decimal
        ' parts. End stops the whole application at once.
        If GftSepDecimal = GftSepThousand Then
            Dim Str As String = "Problème dans la configuration régional de WINDOWS : Separateur décimal = Séparateur milliers" & vbCrLf
            Str &= "Probleem met de landinstellingen van WINDOWS : Decimaalsymbool = Cijfergroepering"
            MessageBox.Show(Str, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If

    End Sub

End Module
