Imports System.IO

''' <summary>
''' Tests the main form's file commands: saving and opening key lists, the prompt about unsaved keys
''' before generating, and saving and loading option settings. Run performs an action under
''' Answering with the handler built by Answer, which records each message box's Text, replies with
''' the given result and passes every form to FileDialog with the path. Run then waits for
''' generation to finish and returns the recorded texts. Generated brings the shared form to a known
''' state with 12 hyphen-delimited alphanumeric keys. Dispose resets the options and deletes
''' lastSettings.qkgs after each test.
''' </summary>
Public Class FileTests
    Implements IDisposable

    ''' <summary>Leaves the shared form as a start without last settings shows it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        ' Some tests repoint varSaveSettings, so it is set back to lastSettings.qkgs, and the file
        ' is deleted so that no stored last settings remain.
        varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
        File.Delete(varSaveSettings)
        frm.btnClear.PerformClick()
        frm.rdoNumeric.Checked = True
        frm.rdoUpper.Checked = True
        frm.rdoDeliNone.Checked = True
        frm.chkCopyClipBoard.Checked = False
        frm.chkAllowDuplicate.Checked = False
        ' Index 5 is the key length that Load selects, the same value GenerateTests restores.
        frm.cmbKeyLength.SelectedIndex = 5
    End Sub

    ''' <summary>Answers Mono's file dialog with path (Nothing: Cancel) and each message box with reply.</summary>
    Private Shared Function Answer(ByVal path As String, ByVal reply As DialogResult, ByVal seen As List(Of String)) As Action(Of Form)
        Return Sub(f)
                   If f.GetType().Name = "MessageBoxForm" Then
                       seen.Add(f.Text)
                       f.DialogResult = reply
                   End If
                   FileDialog(f, path)
               End Sub
    End Function

    Private Shared Function Run(ByVal path As String, ByVal reply As DialogResult, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Answering(Answer(path, reply, seen), Sub()
                                                 action()
                                                 ' Waiting here lets a click that starts generation
                                                 ' finish before Run returns, so list counts can be
                                                 ' checked right away.
                                                 WaitForGenerate()
                                             End Sub)
        Return seen
    End Function

    Private Shared Function NewFile(ByVal ext As String) As String
        ' A new GUID name in the temp folder, so no test sees a file left by another test.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
    End Function

    Private Shared Function Generated() As frmQuavotoKeyGenerator
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoAlphaNumeric.Checked = True
        frm.rdoUpper.Checked = True
        frm.cmbKeyLength.SelectedIndex = 7
        frm.rdoDeliHypen.Checked = True
        frm.chkAllowDuplicate.Checked = False
        ' Index 7 means length 8 (the index plus one), so with hyphens the form makes 12
        ' upper-case alphanumeric keys of 8 characters each.
        frm.txtNumberOfKeys.Text = "12"
        ' No is the reply to any save prompt, so a batch left by an earlier test is dropped
        ' instead of saved.
        Run(Nothing, DialogResult.No, Sub() frm.btnGenerate.PerformClick())
        Assert.Equal(12, frm.lstKeys.Items.Count)
        Return frm
    End Function

    <Fact>
    Public Sub SaveFileAsWritesTheKeysLineByLineAndMarksThemSaved()
        Dim frm As frmQuavotoKeyGenerator = Generated()
        Dim name As String = NewFile(".txt")

        Run(name, DialogResult.OK, Sub() frm.SaveFileAsToolStripMenuItem.PerformClick())

        ' The file holds one key per line, in list order.
        Assert.Equal(Keys(frm.lstKeys), File.ReadAllLines(name))
        ' Saved keys are not offered again before the next batch.
        Assert.Empty(Run(Nothing, DialogResult.Cancel, Sub() frm.btnGenerate.PerformClick()))
    End Sub

    <Fact>
    Public Sub UnsavedKeysOfferedBeforeGenerateYesSavesThemNoGeneratesAnew()
        Dim frm As frmQuavotoKeyGenerator = Generated()
        Dim batch As String() = Keys(frm.lstKeys)
        Dim name As String = NewFile(".txt")

        ' Generating over an unsaved batch asks once; Yes saves the old batch to the path given to
        ' the file dialog and leaves the list unchanged.
        Assert.Single(Run(name, DialogResult.Yes, Sub() frm.btnGenerate.PerformClick()))
        Assert.Equal(batch, File.ReadAllLines(name))
        Assert.Equal(batch, Keys(frm.lstKeys))

        ' Generated works on the same shared form that frm refers to and leaves a new unsaved
        ' batch, whose keys are kept in batch.
        batch = Keys(Generated().lstKeys)
        ' No drops that batch and generates 12 new keys, which must differ from it.
        Assert.Single(Run(Nothing, DialogResult.No, Sub() frm.btnGenerate.PerformClick()))
        Assert.Equal(12, frm.lstKeys.Items.Count)
        Assert.NotEqual(batch, Keys(frm.lstKeys))
    End Sub

    <Fact>
    Public Sub OpenReadsATextFileIntoBothLists()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        Dim name As String = NewFile(".txt")
        ' The empty line and the embedded spaces are kept as separate items, in order, in both
        ' lists.
        Dim lines As String() = {"KEY-0001", "key 2", "", "Key-4 x"}
        File.WriteAllLines(name, lines)

        Assert.Empty(Run(name, DialogResult.OK, Sub() frm.OpenToolStripButton.PerformClick()))

        Assert.Equal(lines, Keys(frm.lstKeys))
        Assert.Equal(lines, Keys(frm.lstDetached))
    End Sub

    <Fact>
    Public Sub SaveJobAsThenLoadSettingsRestoresEveryOption()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoAlbhabetic.Checked = True
        frm.rdoCombination.Checked = True
        frm.cmbKeyLength.SelectedIndex = 11
        frm.rdoDeliSlash.Checked = True
        frm.cmbDelimiterSpacing.SelectedIndex = 1
        frm.chkAllowDuplicate.Checked = True
        ' The count text keeps its thousands separator through saving and loading.
        frm.txtNumberOfKeys.Text = "1,234"
        frm.chkCopyClipBoard.Checked = True
        Run(Nothing, DialogResult.OK, Sub() frm.SaveJobAsToolStripMenuItem.PerformClick())
        ' Save Job As writes DefaultSettings.qkgs under defaultDirectory even though the file
        ' dialog got no path.
        Dim job As String = defaultDirectory & "\Settings\DefaultSettings.qkgs"
        Assert.True(File.Exists(job))

        frm.rdoNumeric.Checked = True
        frm.cmbKeyLength.SelectedIndex = 3
        frm.rdoDeliNone.Checked = True
        frm.chkAllowDuplicate.Checked = False
        frm.chkCopyClipBoard.Checked = False
        frm.txtNumberOfKeys.Text = "5"
        Run(job.Replace("\", "/"), DialogResult.OK, Sub() frm.LoadSettingsToolStripMenuItem.PerformClick())

        Assert.True(frm.rdoAlbhabetic.Checked And frm.rdoCombination.Checked And frm.rdoDeliSlash.Checked)
        Assert.Equal("12", frm.cmbKeyLength.Text)
        Assert.Equal("3", frm.cmbDelimiterSpacing.Text)
        Assert.Equal("1,234", frm.txtNumberOfKeys.Text)
        Assert.True(frm.chkAllowDuplicate.Checked And frm.chkCopyClipBoard.Checked)
    End Sub

    <Fact>
    Public Sub SaveSettingsAsWritesTheFileAndLastSettingsComeBackAtStart()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.rdoNumeric.Checked = True
        frm.rdoUpper.Checked = True
        frm.cmbKeyLength.SelectedIndex = 9
        frm.rdoDeliComma.Checked = True
        frm.chkAllowDuplicate.Checked = False
        frm.chkCopyClipBoard.Checked = False
        frm.txtNumberOfKeys.Text = "42"
        Dim name As String = NewFile(".qkgs")
        Run(name, DialogResult.OK, Sub() frm.SettingsAsToolStripMenuItem.PerformClick())
        ' The file has one line per option: rdo_ with the checked radio button's name, cmb_ with
        ' the combo's name and selected index, and txt_ with the box's name and text; check boxes
        ' do not appear.
        Assert.Equal({"rdo_rdoNumeric", "rdo_rdoUpper", "rdo_rdoDeliComma", "cmb_cmbKeyLength_9", "cmb_cmbDelimiterSpacing_1", "txt_txtNumberOfKeys_42"},
                     File.ReadAllLines(name))

        ' What exit writes and the next start reads.
        varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
        Invoke(frm, "sbSaveSelectedOption")
        ' The options are changed after saving so that the read-back can be seen to restore them;
        ' cmbKeyLength index 9 returns as the length text 10.
        frm.rdoAlphaNumeric.Checked = True
        frm.cmbKeyLength.SelectedIndex = 5
        frm.rdoDeliNone.Checked = True
        Invoke(frm, "sbShowSelectedOption")
        Assert.True(frm.rdoNumeric.Checked And frm.rdoDeliComma.Checked)
        Assert.Equal("10", frm.cmbKeyLength.Text)
        Assert.Equal("42", frm.txtNumberOfKeys.Text)
    End Sub

    <Fact>
    Public Sub CancelledDialogsChangeNothing()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        Dim name As String = NewFile(".txt")
        File.WriteAllLines(name, {"A1", "B2"})
        ' Two keys are loaded first, so the cancelled Open below can be seen to keep them.
        Run(name, DialogResult.OK, Sub() frm.OpenToolStripMenuItem.PerformClick())
        frm.txtNumberOfKeys.Text = "7"
        ' The value is kept to show that a cancelled Settings As or Load Settings does not repoint
        ' varSaveSettings.
        Dim target As String = varSaveSettings

        For Each item As ToolStripItem In {frm.SaveToolStripButton, frm.OpenToolStripButton, frm.SettingsAsToolStripMenuItem, frm.LoadSettingsToolStripMenuItem}
            ' A path of Nothing cancels each file dialog, and none of these commands may show a
            ' message.
            Assert.Empty(Run(Nothing, DialogResult.OK, Sub() item.PerformClick()))
        Next

        Assert.Equal({"A1", "B2"}, Keys(frm.lstKeys))
        Assert.Equal("7", frm.txtNumberOfKeys.Text)
        Assert.Equal(target, varSaveSettings)
    End Sub

End Class
