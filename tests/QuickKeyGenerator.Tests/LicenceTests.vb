Imports System.Diagnostics
Imports System.IO
Imports System.Threading

''' <summary>
''' Tests the licence dialog and two menu commands of the key generator. The first test starts the
''' built executable under mono and drives its real windows with xdotool. The other tests work on
''' the form returned by MainForm. Messages collects the message texts shown while an action runs,
''' answering each with OK. Answering lets a handler act on each form that opens.
''' </summary>
Public Class LicenceTests

    Private Shared Function WindowIds(ByVal title As String) As String
        ' xdotool treats the name as a pattern, so callers anchor it with ^ and $. Output is read
        ' to the end before waiting, so a full pipe cannot stall the child.
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name """ & title & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Empty when no window matches; several matches come back one id per line.
            Dim ids As String = p.StandardOutput.ReadToEnd().Trim()
            p.WaitForExit()
            Return ids
        End Using
    End Function

    <Fact>
    Public Sub StartIsRefusedAndCancelEndsTheProgram()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(dir, "Quick Key Generator 1.0.exe") & """") With {.UseShellExecute = False}
        ' The program sees its systemroot as the test output folder, with the trailing slash
        ' removed.
        psi.EnvironmentVariables("systemroot") = dir.TrimEnd("/"c)
        Using app As Process = Process.Start(psi)
            Dim dialog As String = ""
            ' Polls up to 150 times at 200 ms, about 30 seconds. An early exit of the app leaves
            ' dialog empty and fails the assertion.
            For i As Integer = 1 To 150
                dialog = WindowIds("^License Key$")
                If dialog <> "" Or app.HasExited Then Exit For
                Thread.Sleep(200)
            Next
            Assert.NotEqual("", dialog)
            ' Only the first id is used when several Cancel windows match.
            Dim cancel As String = WindowIds("^Cancel$").Split(ChrW(10))(0)
            Process.Start("xdotool", "mousemove --window " & cancel & " 10 10 click 1").WaitForExit()
            Assert.True(app.WaitForExit(20000))
            Assert.Equal(0, app.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub RegisterRefusesEveryKeyAndCancelLeavesTheFeatures()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        Dim busy As Boolean = False
        Dim seen As List(Of String) = Messages(DialogResult.OK,
            Sub()
                Answering(Sub(f)
                              Dim dlg As frmLicenceKey = TryCast(f, frmLicenceKey)
                              ' The guard runs the script once, even if the handler is called
                              ' again for the same dialog.
                              If dlg Is Nothing Or busy Then Exit Sub
                              busy = True
                              ' An empty key and then a made-up key should each give one message
                              ' before Cancel closes the dialog.
                              dlg.txtKey.Text = ""
                              dlg.OK_Button.PerformClick()
                              dlg.txtKey.Text = "QKG-1234-5678-9012"
                              dlg.OK_Button.PerformClick()
                              dlg.Cancel_Button.PerformClick()
                          End Sub, Sub() frm.RegisterQuickKeyGeneratorToolStripMenuItem.PerformClick())
            End Sub)

        Assert.Equal({"Please enter a key", "Invalid key"}, seen.ToArray())
        Assert.True(frm.btnGenerate.Enabled)
        Assert.True(frm.ExportToolStripMenuItem.Enabled)
        Assert.True(frm.PrintToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub CheckForUpdateSaysTheLatestVersionIsRunning()
        Dim frm As frmQuavotoKeyGenerator = MainForm()

        Dim seen As List(Of String) = Messages(DialogResult.OK, Sub() frm.CheckForUpdateToolStripMenuItem.PerformClick())

        Assert.Equal({"You are running the latest version of the software."}, seen.ToArray())
    End Sub

End Class
