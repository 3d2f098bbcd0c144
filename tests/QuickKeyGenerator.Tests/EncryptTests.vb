Imports System.IO
Imports System.Linq
Imports System.Threading

''' <summary>
''' Tests saving the key list to an encrypted file and reading it back. Fill puts three keys into
''' lstKeys on the shared main form and empties lstDetached. Shown finds the visible frmEncrypt
''' dialog. Import runs the open-and-decrypt flow on keys.enc and waits on thDecrypt, then returns
''' the messages that Messages collected while answering each box with OK. All files live in
''' appDataPath\MyEDS. The import tests write keys.enc directly with sbEncryptedListviewToCSV, so
''' they do not depend on the export dialog.
''' </summary>
Public Class EncryptTests
    Private Shared ReadOnly Keys() As String = {"AB12CD", "EF34GH", "IJ56KL"}

    ''' <summary>
    ''' Both lists are emptied, so only lstKeys holds the three keys; the import test then checks
    ''' that lstDetached is filled again as well.
    ''' </summary>
    Private Shared Function Fill() As frmQuavotoKeyGenerator
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.lstKeys.Items.Clear()
        frm.lstDetached.Items.Clear()
        frm.lstKeys.Items.AddRange(Keys)
        Return frm
    End Function

    Private Shared Function Shown() As frmEncrypt
        ' Takes the last visible frmEncrypt in OpenForms, so a hidden leftover dialog is skipped;
        ' Last throws if no dialog is visible.
        Return Application.OpenForms.OfType(Of frmEncrypt)().Last(Function(f) f.Visible)
    End Function

    Private Shared Function Import(ByVal frm As frmQuavotoKeyGenerator, ByVal key As String) As List(Of String)
        Return Messages(DialogResult.OK,
            Sub()
                frm.OpenDecryptFileToolStripMenuItem.PerformClick()
                Dim dlg As frmEncrypt = Shown()
                ' keys.enc must already be in MyEDS for the combo to list it, so every caller
                ' writes that file first.
                Assert.Contains("keys.enc", dlg.cmbFile.Items.Cast(Of String)())
                dlg.cmbFile.SelectedItem = "keys.enc"
                dlg.txtKey.Text = key
                ' In this mode btnExport starts the import; waiting on thDecrypt means the lists
                ' and the clipboard are read only after the worker has run.
                dlg.btnExport.PerformClick()
                WaitFor(thDecrypt)
            End Sub)
    End Function

    <Fact>
    Public Sub ExportWritesTheKeyHeaderAndOneBase64LineAKey()
        Dim frm As frmQuavotoKeyGenerator = Fill()
        ' btnClear is disabled first, so the later assertion shows that a successful export
        ' enables it again.
        frm.btnClear.Enabled = False
        Dim seen As List(Of String) = Messages(DialogResult.OK,
            Sub()
                frm.EncryptedFileToolStripMenuItem.PerformClick()
                Dim dlg As frmEncrypt = Shown()
                dlg.txtFileName.Text = "keys"
                dlg.txtKey.Text = "abcdefghij"
                dlg.btnExport.PerformClick()
                WaitFor(thEncrypt)
            End Sub)

        Assert.Equal({"Exported successfully"}, seen.ToArray())
        Assert.True(frm.btnClear.Enabled)
        Dim lines() As String = File.ReadAllLines(appDataPath & "\MyEDS\keys.enc")
        Assert.Equal("""Key"",", lines(0))
        Dim ed As New EncryptDecrypt()
        ' The quotes and the comma are trimmed, and each line is decrypted with the same key; the
        ' results must match Keys in order.
        Assert.Equal(Keys, lines.Skip(1).Select(Function(l) ed.Decryption(l.Trim(""""c, ","c), "abcdefghij")).ToArray())
    End Sub

    <Fact>
    Public Sub ExportRefusesADottedOrEmptyNameAndAKeyOfWrongLength()
        Dim frm As frmQuavotoKeyGenerator = Fill()
        Dim dlg As frmEncrypt = Nothing
        Dim seen As List(Of String) = Messages(DialogResult.OK,
            Sub()
                frm.EncryptedFileToolStripMenuItem.PerformClick()
                dlg = Shown()
                ' The cases run in this order: a dotted name, an empty name, a 5-character key and
                ' a 25-character key; the allowed range is 6 to 24, so both key lengths fall just
                ' outside it.
                For Each entry() As String In {({"bad.name", "abcdefghij"}), ({"", "abcdefghij"}), ({"keys", "abcde"}), ({"keys", New String("k"c, 25)})}
                    dlg.txtFileName.Text = entry(0)
                    dlg.txtKey.Text = entry(1)
                    dlg.btnExport.PerformClick()
                Next
            End Sub)
        ' The dialog is still open after the four refusals, so it is closed outside Messages.
        dlg.btnClose.PerformClick()

        Dim lengthRule As String = "Enter any alpha-numeric Encryption Key between 6 and 24 characters long"
        Assert.Equal({"Invalid file name", "Invalid file name", lengthRule, lengthRule}, seen.ToArray())
        Assert.False(File.Exists(appDataPath & "\MyEDS\bad.name.enc"))
    End Sub

    <Fact>
    Public Sub OpenDecryptFileGivesTheKeysBackInBothListsAndTheClipboardFollowsTheBox()
        Dim frm As frmQuavotoKeyGenerator = Fill()
        ' keys.enc is written from the three keys with the key abcdefghij before lstKeys is
        ' emptied, so the import has something to restore.
        sbEncryptedListviewToCSV(appDataPath & "\MyEDS\keys.enc", False, "abcdefghij")
        frm.lstKeys.Items.Clear()
        frm.chkCopyClipBoard.Checked = True
        ' btnClear is disabled so the test can see the import enable it.
        frm.btnClear.Enabled = False

        Assert.Empty(Import(frm, "abcdefghij"))
        Assert.True(frm.btnClear.Enabled)
        Assert.Equal(Keys, frm.lstKeys.Items.Cast(Of String)().ToArray())
        Assert.Equal(Keys, frm.lstDetached.Items.Cast(Of String)().ToArray())
        ' With chkCopyClipBoard ticked, the imported keys are also on the clipboard, one per line.
        Assert.Equal(Keys, Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))

        frm.chkCopyClipBoard.Checked = False
        ' A second import with the box unticked replaces the list instead of appending to it, and
        ' leaves the clipboard empty.
        Assert.Empty(Import(frm, "abcdefghij"))
        Assert.Equal(Keys, frm.lstKeys.Items.Cast(Of String)().ToArray())
        Assert.Equal("", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub OpenDecryptFileWithAWrongKeySaysInvalidKey()
        Dim frm As frmQuavotoKeyGenerator = Fill()
        sbEncryptedListviewToCSV(appDataPath & "\MyEDS\keys.enc", False, "abcdefghij")

        ' A wrong key gives exactly one Invalid key message, and lstKeys stays empty.
        Assert.Equal({"Invalid key"}, Import(frm, "wrongkey12").ToArray())
        Assert.Empty(frm.lstKeys.Items)
        ' The file is let go after a failed import, also when its first line is not the header.
        Using New FileStream(appDataPath & "\MyEDS\keys.enc", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        End Using
        ' Once the first line is a key instead of the header, the import stops with Operation
        ' cancelled.
        File.WriteAllText(appDataPath & "\MyEDS\keys.enc", "AB12CD" & vbCrLf)
        Assert.Equal({"Operation cancelled"}, Import(frm, "abcdefghij").ToArray())
        ' Opening with FileShare.None throws if the import still holds a handle on the file, so
        ' reaching End Using is the check.
        Using New FileStream(appDataPath & "\MyEDS\keys.enc", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        End Using
    End Sub

End Class
