''' <summary>
''' Visual Basic MsgBox icon values; Error_Icon, Warning and Message reuse the first three values
''' under other names.
''' </summary>
Public Enum Msg_Icons As Integer
    Critical = 16
    Exclamation = 48
    Information = 64
    Question = 32
    Error_Icon = Critical
    Warning = Exclamation
    Message = Information
End Enum
