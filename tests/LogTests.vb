Imports System.IO
Imports Realistic_VHS_Video_Converter
Imports Realistic_VHS_Video_Converter_Languages_Libraries

<Collection("Program")>
Public Class LogTests

    Public Sub New()
        Start()
    End Sub

    <Fact>
    Public Sub ProcessLogSavesTheFullLog()
        Dim Target = NewFolder() & "log.txt"
        OnUI(Sub()
                 ' The log form is shared with the conversion tests, so it is emptied first.
                 F.ProcessLog.rtfLog.Clear()
                 WriteLog("PRE-PROCESSING VIDEO INPUT...")
                 WriteLog("COMPLETED")
             End Sub)
        ' The file dialog takes Target, and OK answers the message box that follows the save.
        Answer(Sub() Click(F.ProcessLog.SaveFullLogToolStripMenuItem), Target, DialogResult.OK)
        Assert.Equal("PRE-PROCESSING VIDEO INPUT..." & vbCrLf & "COMPLETED" & vbCrLf, File.ReadAllText(Target))
    End Sub

    <Fact>
    Public Sub ErrorReportAppendsEachReportThenSavesAndClears()
        Dim Target = NewFolder() & "report.txt"
        OnUI(Sub() F.Error_Report.rtfReportLog.Clear())
        ' Each WriteReport opens the report window modally. Dismiss closes it, and its title is
        ' what Answer returns.
        Assert.Equal({Translations.Caption_ErrorReport}, Answer(Sub() F.Error_Report.WriteReport("first fault"), Dismiss))
        Answer(Sub() F.Error_Report.WriteReport("second fault"), Dismiss)
        Answer(Sub() Click(F.Error_Report.SaveLogToolStripMenuItem), Target)
        Dim Saved = File.ReadAllText(Target)
        ' And evaluates both sides, so the check covers both the order of the reports and the
        ' fixed opening of the saved file.
        Assert.True(Saved.IndexOf("first fault") < Saved.IndexOf("second fault") And Saved.StartsWith("An error occurred at "))
        OnUI(Sub() Click(F.Error_Report.ClearToolStripMenuItem))
        Assert.Equal("", OnUI(Function() F.Error_Report.rtfReportLog.Text))
    End Sub

End Class
