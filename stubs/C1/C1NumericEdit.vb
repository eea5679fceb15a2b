' A plain stand-in for ComponentOne's C1NumericEdit (C1.Win.C1Input): a numeric up-down box whose Value
' has the given DataType.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.C1.Win.C1Input

  Public Enum VisualStyle
    Custom = 0
    Office2007Blue = 2
  End Enum
  Public Enum VerticalAlignEnum
    Top = 0
    Center = 1
  End Enum
  <Flags()> Public Enum DropDownControlButtonFlags
    None = 0
    UpDown = 2
  End Enum

  Public Class C1NumericEdit
    Inherits NumericUpDown

    Public Sub New()
      Minimum = Decimal.MinValue : Maximum = Decimal.MaxValue
    End Sub
    ''' <summary>Settings of the drop-down calculator, which this stand-in does not show.</summary>
    Public Class CalculatorSettings
      Public Property BackColor As Color
      Public Property VisualStyle As VisualStyle
      Public Property VisualStyleBaseStyle As VisualStyle
    End Class
    Public ReadOnly Property Calculator As New CalculatorSettings
    Public Property DataType As Type = GetType(Decimal)
    Public Property BorderColor As Color
    Public Property Label As Control
    Public Property NullText As String = ""
    Public Property TrimStart As Boolean
    Public Property VerticalAlign As VerticalAlignEnum
    ''' <summary>
    ''' VisibleButtons is only stored, so the NumericUpDown spin buttons always show; the
    ''' ComponentOne control shows only the buttons these flags name.
    ''' </summary>
    Public Property VisibleButtons As DropDownControlButtonFlags
    Public Property VisualStyle As VisualStyle
    Public Property VisualStyleBaseStyle As VisualStyle
    Public Shadows Property Value As Object
      Get
        Return Convert.ChangeType(MyBase.Value, DataType)
      End Get
      Set(ByVal v As Object)
        MyBase.Value = If(v Is Nothing OrElse TypeOf v Is DBNull, 0D, Convert.ToDecimal(v))
      End Set
    End Property
  End Class

End Namespace
