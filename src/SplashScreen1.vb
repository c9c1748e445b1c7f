Imports System.Reflection
Imports System.IO

Partial Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' The title falls back to the assembly name without extension. Version.Text holds the
    ''' design-time pattern "Version {0}.{1:00}", so version 1.5 shows as "Version 1.05". The
    ''' pattern is replaced by the result, so it formats only once.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set up the dialog text at runtime according to the application's assembly information.

        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' If the application title is missing, use the application name, without the extension
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Format the version information using the text set into the Version control at design time as the
        ' formatting string.  This allows for effective localization if desired.

        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)


    End Sub

    Private Sub MainLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub

End Class
