Imports System.Reflection

Partial Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Version.Text must still hold its design-time format string "{0}.{1:00}"; version 2.5 then
    ''' shows as "2.05", because the minor number is padded to two digits.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Gather application and version information for display on the splash screen
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' If the application title is missing, use the application name, without the extension
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Format the version information using the text set into the Version control at design time as the
        '  formatting string.  This allows for effective localization if desired.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        ' Copyright info
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
