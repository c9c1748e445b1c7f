''' <summary>
''' Checks that showing SplashScreen1 fills its labels from the assembly's info.
''' </summary>
Public Class SplashScreen1Tests

    <Fact>
    Public Sub LoadShowsTitleAndVersion()
        Dim info As New ApplicationServices.AssemblyInfo(GetType(SplashScreen1).Assembly)
        Using form As New SplashScreen1()
            ' Showing the form raises Load, which sets the labels before they are read.
            form.Show()
            ' When the title is empty, the assembly name is shown instead.
            Assert.Equal(If(info.Title <> "", info.Title, info.AssemblyName), form.ApplicationTitle.Text)
            ' The minor version is zero-padded to two digits, so 1.5 shows as "Version 1.05".
            Assert.Equal(String.Format("Version {0}.{1:00}", info.Version.Major, info.Version.Minor), form.Version.Text)
            Assert.Equal("Plugin Options", form.Label1.Text)
        End Using
    End Sub

End Class
