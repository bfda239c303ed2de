Public Class FlagsTests

    ' A country code with a flag in the library gives its bitmap; an unknown code gives Nothing.
    <Fact>
    Public Sub FlagGivesTheBitmapOfAKnownCodeAndNothingOtherwise()
        Dim flags As New TP4Resources.Flags
        Assert.IsType(Of Bitmap)(flags.Flag("BEL"))
        Assert.IsType(Of Bitmap)(flags.Flag("AND"))
        Assert.Null(flags.Flag("XYZ"))
    End Sub

End Class
