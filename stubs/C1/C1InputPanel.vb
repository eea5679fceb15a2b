' A plain stand-in for ComponentOne's C1InputPanel (C1.Win.C1InputPanel): a flowing panel whose items are
' ordinary Windows Forms controls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.C1.Win.C1InputPanel

  Public Enum VisualStyle
    Custom = 0
  End Enum
  Public Enum BreakType
    None = 0
    Row = 1
  End Enum

  ''' <summary>Items flow left to right; an item whose Break is not None ends its line.</summary>
  Public Class C1InputPanel
    Inherits FlowLayoutPanel
    Implements ISupportInitialize

    Public Sub New()
      AutoScroll = True
    End Sub
    Public Property BorderColor As Color
    Public Property BorderThickness As Integer
    Public Property SmoothScrolling As Boolean
    Public Property VisualStyle As VisualStyle
    Public ReadOnly Property Items As Control.ControlCollection
      Get
        Return Controls
      End Get
    End Property
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
      For Each c As Control In Controls
        c.Margin = c.Padding
        If TypeOf c Is InputGroupHeader Then c.Width = ClientSize.Width - 8
        Dim t As InputTextBox = TryCast(c, InputTextBox)
        SetFlowBreak(c, If(t Is Nothing, True, t.Break <> BreakType.None))
      Next
    End Sub
  End Class

  Public Class InputTextBox
    Inherits TextBox
    Public Property Break As BreakType = BreakType.Row
  End Class

  Public Class InputProgressBar
    Inherits ProgressBar
  End Class

  Public Class InputGroupHeader
    Inherits Label
    Public Sub New()
      Font = New Font(Font, FontStyle.Bold)
    End Sub
  End Class

End Namespace
