''' <summary>
''' Checks ModuleINI's file-name splitting and folder helpers.
''' </summary>
Public Class ModuleINITests

    <Fact>
    Public Sub SplitsFileNameIntoModAndTrack()
        Assert.Equal("F1", getMod("F1.Monza.gdb"))
        Assert.Equal("Monza", getTrack("F1.Monza.gdb"))
        ' A name with no dot makes getMod throw ArgumentOutOfRangeException.
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() getMod("Monza"))
    End Sub

    <Fact>
    Public Sub PathsStartAtTheProgramFolder()
        Dim folder As String = IO.Path.GetDirectoryName(GetType(ModuleINI).Assembly.Location)
        Assert.Equal(folder, GetPath())
        ' The events path is the program folder plus Plugins\TVStyle\Events, ending in a
        ' backslash.
        Assert.Equal(folder & "\Plugins\TVStyle\Events\", GetPathEventi())
    End Sub

End Class
