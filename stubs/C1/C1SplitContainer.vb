' A plain stand-in for ComponentOne's C1SplitContainer (C1.Win.C1SplitContainer): panels laid side by side.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.C1.Win.C1SplitContainer

  Public Enum PanelDockStyle
    Left = 0
  End Enum

  ''' <summary>Lays its panels out from left to right in the order added, 4 pixels apart; the last one takes the rest.</summary>
  Public Class C1SplitContainer
    Inherits Panel
    Implements ISupportInitialize

    Public Property CollapsingCueColor As Color
    Public Property FixedLineColor As Color
    Public Property SplitterColor As Color
    Public Property UseParentVisualStyle As Boolean
    Public ReadOnly Property Panels As Control.ControlCollection
      Get
        Return Controls
      End Get
    End Property
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
      PerformLayout()
    End Sub
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
      Dim x As Integer = 0
      For i As Integer = 0 To Controls.Count - 1
        Dim p As Control = Controls(i)
        Dim w As Integer = If(i = Controls.Count - 1, ClientSize.Width - x, p.Width)
        p.SetBounds(x, 0, Math.Max(0, w), ClientSize.Height)
        x += p.Width + 4
      Next
    End Sub
  End Class

  Public Class C1SplitterPanel
    Inherits Panel
    Public Shadows Property Dock As PanelDockStyle
    Public Property SizeRatio As Double
  End Class

End Namespace
