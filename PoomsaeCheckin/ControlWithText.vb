''' <summary>
''' Pairs a control with a text string, both set by the constructor.
''' </summary>
Public Structure ControlWithText
    Public ControlName As Control
    Public Text As String

    Public Sub New(ctrl As Control, txt As String)
        ControlName = ctrl
        Me.Text = txt
    End Sub
End Structure
