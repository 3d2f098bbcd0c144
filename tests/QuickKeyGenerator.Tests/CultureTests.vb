Imports System.IO

Public Class CultureTests

    ''' <summary>
    ''' Gives the language name the form writes to myLang.qkg when a culture entry is clicked,
    ''' trimmed of any line end.
    ''' </summary>
    Private Shared Function ChosenLanguage() As String
        Return File.ReadAllText(appDataPath & "\myLang.qkg").Trim()
    End Function

    <Fact>
    Public Sub CultureEntryAppliesItsLanguageAndKeepsTheChoice()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        Try
            ' The test expects this entry to switch the form and its messages to German.
            frm.ToolStripMenuItem59.PerformClick()

            Assert.Equal("German", ChosenLanguage())
            Assert.Equal("Generieren", frm.btnGenerate.Text)
            Assert.Equal("Bitte erzeugen Sie Schlüssel", MSG_Pleasegeneratekeys)
        Finally
            ' Switching back to English in Finally keeps the shared form from MainForm out of
            ' German for later tests, even if an assertion fails.
            frm.ToolStripMenuItem47.PerformClick()
        End Try
        Assert.Equal("English", ChosenLanguage())
        Assert.Equal("Generate", frm.btnGenerate.Text)
    End Sub

    <Fact>
    Public Sub EveryCultureEntryHasItsLanguageFile()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        Dim languages As New List(Of String)
        Try
            For Each item As ToolStripMenuItem In frm.CultureToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)()
                item.PerformClick()
                languages.Add(ChosenLanguage())
                Assert.True(File.Exists(sysRootPath & "\" & ChosenLanguage() & ".resx"), ChosenLanguage())
            Next
        Finally
            frm.ToolStripMenuItem47.PerformClick()
        End Try
        ' Each entry must choose a different language; two entries writing the same name would
        ' lower this count.
        Assert.Equal(59, languages.Distinct().Count())
    End Sub

End Class
