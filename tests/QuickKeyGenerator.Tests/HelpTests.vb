Imports System.IO

''' <summary>
''' Tests the smPinner helper against a temporary folder that holds an empty exe file, and the texts
''' of the About box. The pin test uses two smPinner objects on the same file. It checks that
''' checkPinned raises onUnPinned or onPinned for the state it finds, and that a pin made through
''' one object is seen by the other and by a new one. The About test reads the dialog's title and
''' label inside the Answering handler and closes the dialog with btnOk.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub PinnerPinsAFileOnceAndFindsItPinnedLater()
        MainForm()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "qkg-pin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "\Quick Key Generator.exe", "")

        ' The folder and the file name are passed separately, with the name's leading backslash
        ' included.
        Dim first As New smPinner(folder, "\Quick Key Generator.exe")
        Dim other As New smPinner(folder, "\Quick Key Generator.exe")
        Assert.False(first.IsPinned)
        Dim events As New List(Of String)
        AddHandler first.onPinned, Sub() events.Add("pinned")
        AddHandler first.onUnPinned, Sub() events.Add("unpinned")
        ' Before Pin, checkPinned raises onUnPinned; Pin then raises onPinned, which gives the
        ' event order asserted below.
        first.checkPinned()
        first.Pin()
        ' Pinned by another object since other last looked.
        other.checkPinned()

        Assert.Equal({"unpinned", "pinned"}, events.ToArray())
        Assert.True(other.IsPinned)
        Assert.True(New smPinner(folder, "\Quick Key Generator.exe").IsPinned)
    End Sub

    <Fact>
    Public Sub AboutShowsTheTextsOfTheCurrentLanguage()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        Dim title As String = "", createdBy As String = ""
        frm.ToolStripMenuItem59.PerformClick()
        Try
            Answering(Sub(f)
                          Dim about As frmabout = TryCast(f, frmabout)
                          If about Is Nothing Then Exit Sub
                          title = about.Text
                          createdBy = about.Label5.Text
                          about.btnOk.PerformClick()
                      End Sub, Sub() frm.AboutToolStripMenuItem.PerformClick())
        Finally
            ' This click is in Finally, so it follows the menu item clicked at the start even if
            ' the About handling throws.
            frm.ToolStripMenuItem47.PerformClick()
        End Try

        Assert.Equal("Info", title)
        Assert.Equal("Erstellt von Quaridex, LLC", createdBy)
    End Sub

End Class
