Imports Realistic_VHS_Video_Converter_Languages_Libraries

''' <summary>
''' The form the application starts with. Its Load runs the start sequence; the timers started by
''' InitializeStartup then step the progress bar, open Main and close this form.
''' </summary>
Public Class SplashScreen

    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadAssemblies()
        ' Startup writes translated texts, so the saved language is loaded first.
        Languages.InitializeLanguage(My.Settings.Language)
        Startup()
        ' Puts the saved choices on the forms after Startup's defaults, so that InitializeTimeout
        ' reads the saved automatic update choice.
        ReadSettings()
        InitializeStartup()
    End Sub

End Class
