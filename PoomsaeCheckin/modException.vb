Imports System.IO
Imports System.Runtime.InteropServices

Module modException
    ''' <summary>
    ''' The text holds the type, the HRESULT as 8 hex digits (for example -2146233088 becomes
    ''' "80131500"), the message and the stack trace. File and line lines follow.
    ''' </summary>
    Public Function GetExceptionInfo(ByVal ex As Exception) As String

        ' Get the HRESULT from the exception and convert it to hex
        ' by using the X format specifier.
        Dim excepHR As Integer = Marshal.GetHRForException(ex)

        ' Put together some basic local info in a simple string.
        GetExceptionInfo = ex.GetType().ToString() & "(0x" & excepHR.ToString("X8") & "): " _
            & ex.Message & Environment.NewLine & ex.StackTrace & Environment.NewLine

        ' Put together some info from individual stack frames.
        Dim objStackTrace As System.Diagnostics.StackTrace = New StackTrace(ex, True)
        Dim objStackFrames As StackFrame() = objStackTrace.GetFrames()

        ' Add the line number and filename for each stack frame.
        For Each objStackFrame In objStackFrames
            If (objStackFrame.GetFileLineNumber() > 0) Then
                GetExceptionInfo += "Line:" & objStackFrame.GetFileLineNumber() _
                    & " Filename: " & _
                    Path.GetFileName(objStackFrame.GetFileName()) & Environment.NewLine
            End If
        Next objStackFrame
        Return GetExceptionInfo
    End Function
End Module
