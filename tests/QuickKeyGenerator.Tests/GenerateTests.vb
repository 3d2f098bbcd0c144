Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>
''' Tests key generation on the shared main form. The tests cover the key shapes each option
''' produces, uniqueness, the spread of drawn characters, checks on the count box, pausing, resuming
''' and stopping the worker, clearing, the clipboard box and exiting with unsaved keys. Generate
''' sets the count, clicks Generate while answering any prompt with No and waits for the worker.
''' Wait keeps the message loop running while time passes. Some tests call the generator routines
''' directly with new controls, after setting the shared allChars, varDelimiter and
''' varDelimiterSpace. Dispose sets the key length back to index 5 after each test.
''' </summary>
Public Class GenerateTests
    Implements IDisposable

    ''' <summary>Leaves the key length where Load puts it, for the tests that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        MainForm().cmbKeyLength.SelectedIndex = 5
    End Sub

    Private Shared Sub Generate(ByVal frm As frmQuavotoKeyGenerator, ByVal count As String)
        frm.txtNumberOfKeys.Text = count
        Messages(DialogResult.No, Sub()
                                      frm.btnGenerate.PerformClick()
                                      WaitForGenerate()
                                  End Sub)
    End Sub

    Private Shared Sub Wait(ByVal ms As Integer)
        ' DoEvents every 10 ms lets queued UI work run during the wait, where Sleep alone would
        ' block it; ms is a minimum wall-clock time.
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub GenerateMakesUniqueDelimitedKeysInBothListsAndTheClipboard()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoAlphaNumeric.Checked = True
        frm.rdoCombination.Checked = True
        frm.chkAllowDuplicate.Checked = False
        frm.cmbKeyLength.SelectedIndex = 11
        frm.rdoDeliSlash.Checked = True
        ' SelectedItem is given the Integer 3 because the spacing combo holds Integers; a string
        ' "3" would not match any item.
        frm.cmbDelimiterSpacing.SelectedItem = 3
        frm.chkCopyClipBoard.Checked = True

        ' The count text has a thousands separator, which the label repeats as Generating 2,000
        ' unique keys.
        Generate(frm, "2,000")

        Dim k As String() = Keys(frm.lstKeys)
        Assert.Equal(2000, k.Distinct(StringComparer.Ordinal).Count())
        ' Length 12 with a slash every 3 characters gives four groups of three, for example
        ' ab1/C2d/EFg/345.
        Assert.All(k, Sub(x) Assert.Matches("^([A-Za-z0-9]{3}/){3}[A-Za-z0-9]{3}$", x))
        Assert.Equal(k, Keys(frm.lstDetached))
        Assert.Equal("Generating 2,000 unique keys", frm.lblKeyNumber.Text)
        ' strClipboard holds every key followed by a newline, the last one included, and the real
        ' clipboard must match it.
        Assert.Equal(String.Join(Environment.NewLine, k) & Environment.NewLine, strClipboard)
        Assert.Equal(strClipboard, Clipboard.GetText())
        frm.chkCopyClipBoard.Checked = False
    End Sub

    <Fact>
    Public Sub KeysKeepToTheirAlphabetAndSpacingAndLengthOneDropsTheDelimiter()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoNumeric.Checked = True
        frm.chkAllowDuplicate.Checked = False
        ' Index 31 is length 32, so 30,000 numeric keys without a delimiter are each 32 digits
        ' long.
        frm.cmbKeyLength.SelectedIndex = 31
        frm.rdoDeliNone.Checked = True
        Generate(frm, "30,000")
        Assert.All(Keys(frm.lstKeys), Sub(x) Assert.Matches("^[0-9]{32}$", x))

        frm.rdoAlbhabetic.Checked = True
        frm.rdoUpper.Checked = True
        frm.chkAllowDuplicate.Checked = True
        frm.cmbKeyLength.SelectedIndex = 7
        frm.rdoDeliHypen.Checked = True
        ' Length 8 split every 4 gives AAAA-BBBB; duplicates are allowed, and exactly 500 keys
        ' must still be produced.
        frm.cmbDelimiterSpacing.SelectedItem = 4
        Generate(frm, "500")
        Assert.Equal(500, frm.lstKeys.Items.Count)
        Assert.All(Keys(frm.lstKeys), Sub(x) Assert.Matches("^[A-Z]{4}-[A-Z]{4}$", x))
        frm.chkAllowDuplicate.Checked = False

        frm.rdoAlbhabetic.Checked = True
        frm.rdoUpper.Checked = True
        ' Length 1 with a comma delimiter: 26 unique one-letter upper-case keys use up the
        ' alphabet, so sorted they spell A to Z, and no comma appears.
        frm.cmbKeyLength.SelectedIndex = 0
        frm.rdoDeliComma.Checked = True
        Generate(frm, "26")
        Assert.Equal("ABCDEFGHIJKLMNOPQRSTUVWXYZ", String.Concat(Keys(frm.lstKeys).OrderBy(Function(x) x, StringComparer.Ordinal)))
    End Sub

    <Fact>
    Public Sub EveryPlaceOfThePoolIsDrawnAsOftenAsAnother()
        MainForm()
        ' With ten digits and length-1 keys, half the pool is below "5", so about 2,500 of the
        ' 5,000 draws should be; 2,250 to 2,750 leaves room for chance.
        allChars = "0123456789"
        Dim lst As New ListBox
        sbGetUniqueCode_DND(New Label, lst, New ListBox, 1, 5000, New CheckBox)
        Assert.InRange(Keys(lst).Count(Function(k) k < "5"), 2250, 2750)
    End Sub

    <Fact>
    Public Sub ADelimitedGeneratorRefusesASpacingOfZeroInsteadOfHanging()
        MainForm()
        varDelimiter = "-"
        ' A spacing of 0 must raise ArgumentException; the call runs on its own thread with a
        ' 10-second Join, so a hang fails the test instead of stalling it.
        varDelimiterSpace = 0
        Dim refused As Boolean = False
        Dim run As New Thread(Sub()
                                  Try
                                      sbGetUniqueCode_DD(New Label, New ListBox, New ListBox, 4, 1, New CheckBox)
                                  Catch ex As ArgumentException
                                      refused = True
                                  End Try
                              End Sub)
        run.Start()
        If Not run.Join(10000) Then run.Abort()
        s.Close()
        Assert.True(refused)
    End Sub

    <Fact>
    Public Sub TheKeyFileIsFreeRightAfterTheAppFoldersAreMade()
        MainForm()
        ' The file is deleted so that sbCreateAppFileFolder makes it again; opening it for writing
        ' right afterwards throws if a handle from making it is still open.
        File.Delete(appDataPath & "\AppFiles\file.txt")
        sbCreateAppFileFolder()
        Using New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Create, FileAccess.Write)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateRefusesAnEmptyZeroOrLetterCount()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        ' Empty, zero and letters each give the same message, and no worker is left running.
        For Each count As String In New String() {"", "0", "abc"}
            frm.txtNumberOfKeys.Text = count
            Assert.Equal({"Please enter number of keys to generate"}, Messages(DialogResult.OK, Sub() frm.btnGenerate.PerformClick()))
            Assert.False(th.IsAlive)
        Next
    End Sub

    <Fact>
    Public Sub PauseHoldsTheBatchResumeGoesOnAndStopEndsIt()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoAlphaNumeric.Checked = True
        frm.rdoUpper.Checked = True
        frm.cmbKeyLength.SelectedIndex = 9
        frm.txtNumberOfKeys.Text = "5,000,000"
        ' Five million keys keep the worker busy; after 500 ms a batch is under way.
        Messages(DialogResult.No, Sub()
                                      frm.btnGenerate.PerformClick()
                                      Wait(500)
                                  End Sub)

        frm.btnPause.PerformClick()
        ' The 100 ms wait lets the pause take hold before the count is read; 400 ms later the
        ' count must be unchanged and the button must read Resume.
        Wait(100)
        Dim paused As Integer = frm.lstKeys.Items.Count
        Wait(400)
        Assert.Equal(paused, frm.lstKeys.Items.Count)
        Assert.Equal("Resume", frm.btnPause.Text)

        frm.btnPause.PerformClick()
        Wait(400)
        Assert.True(frm.lstKeys.Items.Count > paused)

        ' Stop ends the worker at once (th is checked without waiting), empties both lists and
        ' restores the buttons and the Pause caption.
        frm.btnStop.PerformClick()
        Assert.False(th.IsAlive)
        Assert.Equal(0, frm.lstKeys.Items.Count + frm.lstDetached.Items.Count)
        Assert.True(frm.btnGenerate.Enabled)
        Assert.False(frm.btnStop.Enabled)
        Assert.Equal("Pause", frm.btnPause.Text)
    End Sub

    <Fact>
    Public Sub ClearEmptiesBothLists()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoNumeric.Checked = True
        frm.cmbKeyLength.SelectedIndex = 3
        Generate(frm, "20")
        frm.btnClear.PerformClick()
        Assert.Equal(0, frm.lstKeys.Items.Count + frm.lstDetached.Items.Count)
        Assert.False(varSaveKeys)
    End Sub

    <Fact>
    Public Sub LengthTypeAndCaseSetSpacingMaximumAndDefaultCountAndTheCountBoxIsChecked()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.chkAllowDuplicate.Checked = False
        frm.rdoNumeric.Checked = True
        frm.cmbKeyLength.SelectedIndex = 11
        ' Numeric length 12 offers the spacings 1, 2, 3, 4 and 6, which are the divisors of 12
        ' below 12.
        Assert.Equal({1, 2, 3, 4, 6}, frm.cmbDelimiterSpacing.Items.Cast(Of Integer))
        frm.cmbKeyLength.SelectedIndex = 5
        ' Numeric length 6 allows 10^6 = 1,000,000 keys, and the count box defaults to 100,000;
        ' upper-case alphabetic length 2 allows 26^2 = 676.
        Assert.Equal("1,000,000", frm.lblMaxKeys.Text)
        Assert.Equal("100,000", frm.txtNumberOfKeys.Text)
        frm.rdoAlbhabetic.Checked = True
        frm.rdoUpper.Checked = True
        frm.cmbKeyLength.SelectedIndex = 1
        Assert.Equal("676", frm.lblMaxKeys.Text)

        ' typed sets the text and calls the KeyUp handler directly, as a key press would, then
        ' returns the messages shown.
        Dim typed = Function(text As String) Messages(DialogResult.OK, Sub()
                                                                           frm.txtNumberOfKeys.Text = text
                                                                           Invoke(frm, "txtNumberOfKeys_KeyUp", frm.txtNumberOfKeys, New KeyEventArgs(Windows.Forms.Keys.D0))
                                                                       End Sub)
        Assert.Equal({"You have entered an alphabetic character." & vbCrLf & "Please enter numerics only."}, typed("12a"))
        Assert.Equal("", frm.txtNumberOfKeys.Text)
        ' 677 is one more than the 676 maximum; the box is emptied after each refusal.
        Assert.Equal({"You have exceeded the maximum" & vbCrLf & "number of keys allowed." & vbCrLf}, typed("677"))
        Assert.Equal("", frm.txtNumberOfKeys.Text)
        frm.cmbKeyLength.SelectedIndex = 5
        Assert.Empty(typed("100,000"))
        Assert.Equal("100,000", frm.txtNumberOfKeys.Text)
        Assert.Single(typed("5,000,001"))
    End Sub

    <Fact>
    Public Sub CopyToClipboardTickedCopiesTheKeysAndClearedEmptiesIt()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.chkCopyClipBoard.Checked = False
        frm.rdoNumeric.Checked = True
        frm.cmbKeyLength.SelectedIndex = 3
        Generate(frm, "30")
        ' Ticking the box after generating copies the current keys at once, and unticking it
        ' clears the clipboard.
        frm.chkCopyClipBoard.Checked = True
        Assert.Equal(String.Join(Environment.NewLine, Keys(frm.lstKeys)) & Environment.NewLine, Clipboard.GetText())
        frm.chkCopyClipBoard.Checked = False
        Assert.Equal("", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub ExitWithUnsavedKeysOffersThemAndCancelKeepsTheWindow()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoNumeric.Checked = True
        frm.cmbKeyLength.SelectedIndex = 3
        Generate(frm, "10")
        ' A worker still running (as one waiting on its own save prompt) goes on after Cancel.
        th = New Thread(Sub() Thread.Sleep(Timeout.Infinite))
        th.Start()
        Dim ask As String() = {"Would you like to save the generated keys?"}
        ' The Exit button and Close each ask once, and Cancel keeps the form open with its 10
        ' keys.
        Assert.Equal(ask, Messages(DialogResult.Cancel, Sub() frm.btnExit.PerformClick()))
        Assert.Equal(ask, Messages(DialogResult.Cancel, Sub() frm.Close()))
        ' A False result after 500 ms shows that Cancel did not stop th; it is then aborted so it
        ' does not outlive the test.
        Assert.False(th.Join(500))
        th.Abort()
        Assert.True(frm.Visible)
        Assert.Equal(10, frm.lstKeys.Items.Count)
    End Sub

End Class
