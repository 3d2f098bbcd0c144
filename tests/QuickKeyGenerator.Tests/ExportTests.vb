Imports System.IO

''' <summary>
''' Tests exporting the keys as source code and as a database script. Export opens the form behind a
''' menu item and lets the test set its options. It then presses btnExport while an inner Answering
''' fills the save dialog with sFile, and finally presses btnClose. All of this runs inside
''' Messages, so the message texts shown are returned. Keys loads lstKeys with two keys that contain
''' a comma, an apostrophe, a backslash and a double quote, so each export's escaping is checked.
''' varSaveKeys is set back to False after each export.
''' </summary>
Public Class ExportTests

    ' Opens the menu item's form, sets it up with choose, presses Export and answers the file dialog.
    Private Shared Function Export(ByVal item As ToolStripMenuItem, ByVal choose As Action(Of Form), ByVal sFile As String) As List(Of String)
        ' busy lets the handler act on the first suitable form only; without it, a later call to
        ' the handler for the same form would press Export again.
        Dim busy As Boolean = False
        Return Messages(DialogResult.OK, Sub() Answering(Sub(f)
                                                             ' The file dialog and message boxes are left to the
                                                             ' inner Answering and to Messages.
                                                             If busy Or f.GetType().Name = "DialogForm" Or f.GetType().Name = "MessageBoxForm" Then Exit Sub
                                                             busy = True
                                                             choose(f)
                                                             ' Controls.Find with False searches only the form's
                                                             ' direct children, so btnExport and btnClose must
                                                             ' sit on the form itself.
                                                             Dim btnExport As Button = f.Controls.Find("btnExport", False).OfType(Of Button).First()
                                                             ' FileDialog answers the save dialog with sFile; the
                                                             ' cancel test passes an empty sFile and expects no
                                                             ' file to be written.
                                                             Answering(Sub(g) FileDialog(g, sFile), Sub() btnExport.PerformClick())
                                                             f.Controls.Find("btnClose", False).OfType(Of Button).First().PerformClick()
                                                         End Sub, Sub() item.PerformClick()))
    End Function

    Private Shared Function Keys() As frmQuavotoKeyGenerator
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.lstKeys.Items.Clear()
        ' The second key contains an apostrophe, a backslash and a double quote, so the export's
        ' escaping is exercised.
        frm.lstKeys.Items.AddRange(New Object() {"AB12,CD34", "x'y\z"""})
        Return frm
    End Function

    <Fact>
    Public Sub ExportCodeWritesTheKeysAsJavaSortedList()
        Dim frm As frmQuavotoKeyGenerator = Keys()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "qkgKeys.java")
        File.Delete(sFile)

        Dim seen As List(Of String) = Export(frm.CodeToolStripMenuItem, Sub(f)
                                                                             Dim dlg As frmExportInCode = CType(f, frmExportInCode)
                                                                             dlg.rdoJava.Checked = True
                                                                             dlg.rdoSortedList.Checked = True
                                                                         End Sub, sFile)
        varSaveKeys = False

        Assert.Equal({"Exported successfully"}, seen.ToArray())
        Dim sCode As String = File.ReadAllText(sFile)
        Assert.Contains("keys.put(1, ""AB12,CD34"");", sCode)
        ' The Java output numbers keys from 1, doubles the backslash and escapes the double quote,
        ' giving "x'y\\z\"".
        Assert.Contains("keys.put(2, ""x'y\\z\"""");", sCode)
    End Sub

    <Fact>
    Public Sub ExportDatabaseWritesAMySqlScriptOfTheKeys()
        Dim frm As frmQuavotoKeyGenerator = Keys()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "qkgKeys.sql")
        File.Delete(sFile)

        Dim seen As List(Of String) = Export(frm.DatabaseToolStripMenuItem, Sub(f) CType(f, frmExportInDatabase).rdoMySql.Checked = True, sFile)
        varSaveKeys = False

        Assert.Equal({"Exported successfully"}, seen.ToArray())
        Dim sSql As String = File.ReadAllText(sFile)
        Assert.Contains("CREATE TABLE `tblKeys`", sSql)
        Assert.Contains("VALUES (1, 'AB12,CD34');", sSql)
        ' The MySQL output doubles the apostrophe and the backslash and leaves the double quote as
        ' it is, giving 'x''y\\z"'.
        Assert.Contains("VALUES (2, 'x''y\\z""');", sSql)
    End Sub

    <Fact>
    Public Sub CancelledDialogOrNoKeysExportsNothing()
        Dim frm As frmQuavotoKeyGenerator = Keys()
        For Each item As ToolStripMenuItem In {frm.CodeToolStripMenuItem, frm.DatabaseToolStripMenuItem}
            ' Every file under defaultDirectory is counted before and after, and a cancelled
            ' export must leave the count unchanged.
            Dim before As Integer = Directory.GetFiles(defaultDirectory, "*", SearchOption.AllDirectories).Length
            Assert.Empty(Export(item, Sub(f)
                                      End Sub, ""))
            Assert.Equal(before, Directory.GetFiles(defaultDirectory, "*", SearchOption.AllDirectories).Length)
        Next
        varSaveKeys = False

        frm.lstKeys.Items.Clear()
        ' With no keys, each menu item shows only the generate-before-exporting message.
        Assert.Equal({"Please generate keys before exporting"}, Messages(DialogResult.OK, Sub() frm.CodeToolStripMenuItem.PerformClick()).ToArray())
        Assert.Equal({"Please generate keys before exporting"}, Messages(DialogResult.OK, Sub() frm.DatabaseToolStripMenuItem.PerformClick()).ToArray())
    End Sub

End Class
