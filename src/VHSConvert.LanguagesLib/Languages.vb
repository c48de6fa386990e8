' Runs one language's Translate routine, chosen by a numeric index, to fill the shared
' Translations strings. English.Translate is the only routine shown here, and it assigns those
' fields in place, so they should be read only after this call.
Imports Realistic_VHS_Video_Converter_Languages_Libraries.TranslationLanguage

Public Class Languages

    ''' <summary>
    ''' Positions in this array match the indexes tested below, e.g. "German" at index 4 selects
    ''' German.Translate.
    ''' </summary>
    Public Shared LanguagesList() As String = {"English", "French", "Spanish", "Portuguese", "German", "Italian", "Polish", "Chinese", "Japanese"}

    ''' <summary>
    ''' Initialize language translations
    ''' </summary>
    ''' <param name="LangIndex">Set Language Index</param>
    Public Shared Sub InitializeLanguage(ByVal LangIndex As Integer)
        Try
            ' An index outside 0 to 8 matches no branch and leaves the strings from any earlier
            ' run unchanged.
            If (LangIndex = 0) Then English.Translate()
            If (LangIndex = 1) Then French.Translate()
            If (LangIndex = 2) Then Spanish.Translate()
            If (LangIndex = 3) Then Portuguese.Translate()
            If (LangIndex = 4) Then German.Translate()
            If (LangIndex = 5) Then Italian.Translate()
            If (LangIndex = 6) Then Polish.Translate()
            If (LangIndex = 7) Then Chinese.Translate()
            If (LangIndex = 8) Then Japanese.Translate()
        Catch ex As Exception
            MsgBox("Failed to attempt to initialize language translations. The process will now be exited.", MsgBoxStyle.Critical, "Error")
            Environment.Exit(0)
        End Try
    End Sub

End Class
