Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program in this process the way its own start does, on one UI thread, and lets the
''' tests act on its forms there and answer the dialogs it opens.
''' </summary>
Public Module AppHost

    ''' <summary>
    ''' The language saved before the start (Spanish), so that the start has one to apply.
    ''' </summary>
    Public Const StartLanguage As Integer = 2

    Public Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public StartTitle, StartVideoInput, StartFirstArtifact As String
    Public StartArtifacts, StartOverlays, StartArtifactIndex As Integer
    Public StartPluginWritten As Boolean
    Private MainWindow As Form

    ''' <summary>
    ''' The program's default form instances. They belong to the UI thread: use them inside OnUI.
    ''' </summary>
    Friend ReadOnly Property F As Global.Realistic_VHS_Video_Converter.My.MyProject.MyForms
        Get
            Return Global.Realistic_VHS_Video_Converter.My.MyProject.Forms
        End Get
    End Property

    Friend ReadOnly Property Saved As Global.Realistic_VHS_Video_Converter.My.MySettings
        Get
            Return Global.Realistic_VHS_Video_Converter.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Starts the program once, as at a first start (no saved settings) with StartLanguage chosen,
    ''' and notes what Main showed when it opened.
    ''' </summary>
    Public Sub Start()
        SyncLock Folder
            If MainWindow IsNot Nothing Then Exit Sub
            ' Mono keeps the runner's saved settings in <local data>/.NET Foundation/xunit.console.exe_<evidence>_<hash>/.
            Dim Store = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), ".NET Foundation")
            If Directory.Exists(Store) Then Array.ForEach(Directory.GetDirectories(Store, "xunit.console.exe_*"), Sub(Old) Directory.Delete(Old, True))
            Saved.Language = StartLanguage
            Dim UI As New Thread(Sub() Global.Realistic_VHS_Video_Converter.My.MyApplication.Main(New String() {}))
            UI.SetApartmentState(ApartmentState.STA)
            UI.IsBackground = True
            UI.Start()
            MainWindow = WaitFor(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(w) w.Name = "Main" AndAlso w.Visible), 120)
            OnUI(Sub()
                     StartTitle = F.Main.Text
                     StartVideoInput = F.Main.lblInputVideo.Text
                     StartArtifacts = F.Main.lstArtifacts.Items.Count
                     StartFirstArtifact = F.Main.lstArtifacts.Items(0).ToString()
                     StartArtifactIndex = F.Main.lstArtifacts.SelectedIndex
                     StartOverlays = F.Main.lstOverlayEffects.Items.Count
                     StartPluginWritten = File.Exists(Path.Combine(Folder, "glitch0r.dll"))
                 End Sub)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Disposes the program's forms on the UI thread, without the closing that ends the process, so
    ''' that none is left to a finalizer when the tests end.
    ''' </summary>
    Public Sub Shutdown()
        If MainWindow Is Nothing Then Exit Sub
        OnUI(Sub()
                 Dim Made = F.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Select(Function(x) TryCast(x.GetValue(F), Form))
                 For Each Window In Application.OpenForms.Cast(Of Form).Concat(Made).Where(Function(w) w IsNot Nothing).Distinct().ToList()
                     Window.Dispose()
                 Next
             End Sub)
    End Sub

    Public Function OnUI(Of T)(Work As Func(Of T)) As T
        Return DirectCast(MainWindow.Invoke(Work), T)
    End Function

    Public Sub OnUI(Work As Action)
        MainWindow.Invoke(Work)
    End Sub

    ''' <summary>
    ''' Raises the Click of a button or menu item as a user's click does, shown or not.
    ''' </summary>
    Public Sub Click(Item As Object)
        Item.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).Invoke(Item, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Starts Work on the UI thread and answers, in turn, each modal window it opens until it ends: a
    ''' DialogResult clicks that button of a message box, a String is typed into a file dialog and
    ''' accepted, and Dismiss closes the window. Returns the message, or the title, of each window
    ''' answered, and fails when Work raises an error.
    ''' </summary>
    Public Function Answer(Work As Action, ParamArray Replies() As Object) As List(Of String)
        Dim Known = OnUI(Function() Dialogs())
        Known.Insert(0, MainWindow)
        Dim Running = Begin(Work)
        Dim Shown As New List(Of String)
        For Each Choice In Replies
            Dim Dialog = WaitFor(Function() If(Running.IsCompleted, Known(0), OnUI(Function() Dialogs().Except(Known).FirstOrDefault())), 60)
            If Running.IsCompleted Then Exit For
            Known.Add(Dialog)
            Shown.Add(OnUI(Function() Respond(Dialog, Choice)))
        Next
        Finish(Running)
        Return Shown
    End Function

    ''' <summary>
    ''' Starts Work on the UI thread without waiting for it.
    ''' </summary>
    Public Function Begin(Work As Action) As IAsyncResult
        Return MainWindow.BeginInvoke(Work)
    End Function

    ''' <summary>
    ''' Waits for Work that Begin started, and fails with its error or when it does not end.
    ''' </summary>
    Public Sub Finish(Running As IAsyncResult)
        Assert.True(Running.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(2)), "the action did not end")
        MainWindow.EndInvoke(Running)
    End Sub

    ''' <summary>
    ''' The reply that closes a window, such as the error report.
    ''' </summary>
    Public ReadOnly Dismiss As New Object()

    Private Function Dialogs() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).Where(Function(w) w.Modal AndAlso w.Visible).ToList()
    End Function

    ''' <summary>
    ''' Answers a window as a user does. A message box is Mono's MessageBoxForm, whose text and
    ''' buttons are its fields msgbox_text and buttons; a file dialog takes the name in its one
    ''' editable combo box.
    ''' </summary>
    Private Function Respond(Dialog As Form, Answer As Object) As String
        Dim Text = Dialog.Text
        If TypeOf Answer Is DialogResult Then
            Text = Field(Dialog, "msgbox_text").ToString()
            DirectCast(Field(Dialog, "buttons"), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text.Replace("&", "") = Answer.ToString()).PerformClick()
        ElseIf TypeOf Answer Is String Then
            Controls(Dialog).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Answer
            Dialog.AcceptButton.PerformClick()
        Else
            Dialog.Close()
        End If
        Return Text
    End Function

    Private Function Field(Target As Object, Name As String) As Object
        Return Target.GetType().GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Target)
    End Function

    Private Function Controls(Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    Public Function WaitFor(Of T)(Probe As Func(Of T), Seconds As Integer) As T
        Dim Until = Date.Now.AddSeconds(Seconds)
        Do
            Dim Found = Probe()
            If Found IsNot Nothing AndAlso Not Found.Equals(False) Then Return Found
            Assert.True(Date.Now < Until, "timed out waiting")
            Thread.Sleep(100)
        Loop
    End Function

End Module

''' <summary>
''' The tests share the one program that AppHost starts, and run one after another.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramEnd)
End Class

Public Class ProgramEnd
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Shutdown()
    End Sub
End Class
