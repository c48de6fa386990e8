Imports System.Threading
Imports Realistic_VHS_Video_Converter_Languages_Libraries
Imports Realistic_VHS_Video_Converter_Resources_Libraries

Module AssembliesLoaderModule

    'Timer for Splash Screen Delay
    Public timeoutSplashScreen As System.Windows.Forms.Timer
    Public timerLoadAssembly As System.Windows.Forms.Timer
    Public timeoutInit As System.Windows.Forms.Timer

    ''' <summary>
    ''' Stays False until the assembly, resource and language phases have all run.
    ''' </summary>
    Private FinishedLoadingAssemblies As Boolean = False

    'Splash Screen Delay
    Public Sub SplashScreenDelay(ms As Integer)

        timeoutSplashScreen = New System.Windows.Forms.Timer()
        AddHandler timeoutSplashScreen.Tick, AddressOf timeoutSplashScreen_Timeout
        timeoutSplashScreen.Interval = ms
        timeoutSplashScreen.Enabled = True
        timeoutSplashScreen.Start()

    End Sub

    Public Sub timeoutSplashScreen_Timeout()
        timeoutSplashScreen.Stop()
        timeoutSplashScreen.Enabled = False

        'Start Main UI after Splash Screen Timer is Timeout
        ReadSettings()
        Main.Show()
        SplashScreen.Close()
    End Sub


    'Initialize Startup Applications
    Public Sub InitializeStartup()

        timeoutInit = New System.Windows.Forms.Timer()
        AddHandler timeoutInit.Tick, AddressOf InitializeTimeout
        timeoutInit.Interval = 1000
        timeoutInit.Enabled = True
        timeoutInit.Start()

    End Sub


    'Load different UIs with a delay, to make the splash screen animation smooth
    Public Sub LoadAssembliesByTime()

        ' The load sequence, and with it the main window, only starts when no update download is
        ' running.
        If Not AutoUpdateDownload Then

            timerLoadAssembly = New System.Windows.Forms.Timer()
            AddHandler timerLoadAssembly.Tick, AddressOf LoadAssemblyTimeout
            timerLoadAssembly.Interval = 80
            timerLoadAssembly.Enabled = True
            timerLoadAssembly.Start()

        End If

    End Sub

    'Splash Screen Progress bar (Load Assembly Timer Timeout)
    Public Sub LoadAssemblyTimeout()

        ' Once all three phases have run, a later tick only stops both timers instead of repeating
        ' the sequence.
        If FinishedLoadingAssemblies = True Then

            timerLoadAssembly.Stop()
            timeoutInit.Stop()

        Else

            ' Stopped first, so that no tick re-enters while the steps below pump messages.
            timerLoadAssembly.Stop()

            'Count of referenced assemblies
            Dim AssemblyCount As Integer = Reflection.Assembly.GetExecutingAssembly.GetReferencedAssemblies.Count

            'Initialize the progress bar
            SplashScreen.prgInitial.Style = ProgressBarStyle.Blocks
            SplashScreen.prgInitial.Maximum = AssemblyCount

            ' Runs AssemblyCount+1 steps so the bar ends full, e.g. 5 referenced assemblies give
            ' values 0 to 5 with Maximum 5.
            For n = 0 To AssemblyCount

                Try

                    ' Each step pauses Delay(0 to 6): Rnd with a positive argument gives a value
                    ' in [0,1), which is scaled by 6 and rounded.
                    SplashScreen.prgInitial.Value = n
                    SplashScreen.lblInit.Text = Translations.Label_LoadAssembly & n & "/" & AssemblyCount


                    'This delays the splash screen progress bar 
                    Delay(CInt(Rnd(3) * 6))


                    ' This will cause the timer to stop
                    timerLoadAssembly.Stop()

                Catch ex As Exception

                    Error_Report.WriteReport(ex.ToString())

                End Try

            Next


            'This will cause to slow animating of the progress bar proceed 
            Delay(20)


            'Initialize frei0r plugins
            Frei0rPlugins(False)


            'Count resources
            Dim rm As Resources.ResourceManager
            Dim rs As Resources.ResourceSet
            Dim ResourceCount As Integer

            rm = My.Resources.Resources.ResourceManager
            ' Only the invariant-culture resources are counted, with no fallback to parent
            ' cultures.
            rs = rm.GetResourceSet(Globalization.CultureInfo.InvariantCulture, True, False)

            ' The loop only counts entries, and DoEvents keeps the splash screen responsive
            ' meanwhile.
            For Each item As DictionaryEntry In rs
                ResourceCount += 1
                Application.DoEvents()
            Next


            ' The bar restarts at 0 for the resource phase.
            SplashScreen.prgInitial.Value = 0
            SplashScreen.prgInitial.Maximum = ResourceCount


            'Step the progress bar through the resources
            For J = 0 To ResourceCount

                Try

                    SplashScreen.prgInitial.Value = J
                    SplashScreen.lblInit.Text = Translations.Label_LoadResources & J & "/" & ResourceCount


                    'This delays the splash screen progress bar 
                    Delay(CInt(Rnd(3) * 6))


                    ' This will cause the timer to stop
                    timerLoadAssembly.Stop()

                Catch ex As Exception

                    Error_Report.WriteReport(ex.ToString())

                End Try

            Next


            'This will cause to slow animating of the progress bar proceed 
            Delay(20)


            SplashScreen.prgInitial.Value = 0
            SplashScreen.prgInitial.Maximum = Languages.LanguagesList.Count


            'Step the progress bar through the languages
            For K = 0 To Languages.LanguagesList.Count

                Try

                    SplashScreen.prgInitial.Value = K
                    SplashScreen.lblInit.Text = Translations.Label_LoadLanguages & K & "/" & Languages.LanguagesList.Count


                    'This delays the splash screen progress bar 
                    Delay(CInt(Rnd(3) * 6))


                    ' This will cause the timer to stop
                    timerLoadAssembly.Stop()

                Catch ex As Exception

                    Error_Report.WriteReport(ex.ToString())

                End Try

            Next


            'This will cause to slow animating of the progress bar proceed 
            Delay(20)


            'Finished Loading Assemblies
            FinishedLoadingAssemblies = True


            'Additional bar (Marquee)
            SplashScreen.prgInitial.Value = 0
            SplashScreen.prgInitial.Style = ProgressBarStyle.Marquee
            SplashScreen.lblInit.Text = Translations.Label_SplashScreenInitUI

            ' Shows the marquee for 1000 ms before the main window opens.
            SplashScreenDelay(1000)

        End If

    End Sub

    'Initialize and Load Assemblies and Modules array
    Public Sub InitializeTimeout()

        ' Stops at once, so the startup check runs only once, 1000 ms after InitializeStartup.
        timeoutInit.Stop()

        'Check for Updates Using Splash Screen
        If About.chkAutoUpdate.Checked = True Then AutoCheckForUpdatesOnSplashScreen()

        'Load Assemblies by Time interval
        LoadAssembliesByTime()

    End Sub

    'Add a delay so the animation will be smooth
    Public Sub Delay(ByVal interval As Integer)

        ' Runs interval+1 passes of about 1 ms each, pumping messages so the splash screen keeps
        ' repainting, e.g. Delay(20) gives 21 passes.
        For i As Integer = 0 To interval Step 1
            Thread.Sleep(1)
            Application.DoEvents()
        Next

    End Sub

End Module
