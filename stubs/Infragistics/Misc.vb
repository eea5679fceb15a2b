' A plain stand-in for Infragistics.Win.Misc (Infragistics NetAdvantage for Windows Forms):
' UltraLabel, UltraButton, UltraGroupBox and UltraPanel on the Windows Forms label, button,
' group box and panel.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Infragistics.Win.Misc

    Public Enum GroupBoxCaptionAlignment
        [Default] = 0
        Near
        Center
        Left
    End Enum

    Public Enum GroupBoxViewStyle
        [Default] = 0
        Office2007
    End Enum

    Public Enum GroupBoxBorderStyle
        [Default] = 0
        StandardInset
    End Enum

    Public Class UltraLabel
        Inherits Label
        Implements ISupportInitialize

        Private _app As Infragistics.Win.Appearance
        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return _app
            End Get
            Set(ByVal value As Infragistics.Win.Appearance)
                _app = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property
        Public Property BorderStyleOuter As Infragistics.Win.UIElementBorderStyle
        Public Property BorderStyleInner As Infragistics.Win.UIElementBorderStyle
        Public Property InnerBorderPadding As Size
        Public Property UseHotTracking As Infragistics.Win.DefaultableBoolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraButton
        Inherits Button
        Implements ISupportInitialize

        ''' <summary>
        ''' Appearance and ButtonStyle are only stored and leave the standard button look unchanged,
        ''' whereas Infragistics draws the button with them.
        ''' </summary>
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ButtonStyle As Infragistics.Win.UIElementButtonStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>
        ''' These five settings are only stored and the plain group box ignores them, whereas
        ''' Infragistics draws its caption, border and areas from them.
        ''' </summary>
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ContentAreaAppearance As Infragistics.Win.Appearance
        Public Property CaptionAlignment As GroupBoxCaptionAlignment
        Public Property ViewStyle As GroupBoxViewStyle
        Public Property BorderStyle As GroupBoxBorderStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property Appearance As Infragistics.Win.Appearance

        ' The panel is its own client area.
        Public ReadOnly Property ClientArea As Panel
            Get
                Return Me
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
