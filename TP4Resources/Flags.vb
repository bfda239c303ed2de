Namespace TP4Resources

    ''' <summary>The country flags held in this library's resources, looked up by country code.</summary>
    Public Class Flags

        ''' <summary>The flag image of a country code (e.g. "BEL"), or Nothing for a code without a flag.</summary>
        Public Function Flag(ByVal code As String) As Image
            Return CType(My.Resources.ResourceManager.GetObject(code), Image)
        End Function

    End Class

End Namespace
