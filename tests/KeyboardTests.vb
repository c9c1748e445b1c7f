''' <summary>
''' Checks that riempi fills the Keyboard module's private static arr table, read through
''' reflection, with key names, and that a second call throws ArgumentException.
''' </summary>
Public Class KeyboardTests

    <Fact>
    Public Sub RiempiFillsTheKeyNamesOnce()
        riempi()
        Dim arr As Hashtable = GetType(Keyboard).GetField("arr", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Assert.Equal("CONTROL", arr(VK_CONTROL))
        Assert.Equal("DELETE", arr(VK_DELETE))
        Assert.Throws(Of ArgumentException)(Sub() riempi())
    End Sub

End Class
