' Handles the key generator form's toolbar and menu commands: printing the generated keys through
' a Word automation instance, switching the interface language, opening help, support and purchase
' pages, registering, checking for updates and opening the decrypt window. Printing runs in a
' fixed order: check that keys and a default printer exist, end windowless Word processes, then
' create, fill, save, print and close a document, and finally quit Word and force garbage
' collection so the COM objects are let go. Each language item stores a language name in the
' shared varCulture field and then calls sbSetAsDefaultLanguage followed by fnGetCulture. The
' key-type radio buttons and the key-count box re-run the key-length and duplicate-setting
' handlers so those settings follow the user's choices.
Imports qlmCommunicationService.QlmLicenseLib
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Configuration.Install
Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.Printing
Imports System.IO

Partial Public Class frmQuavotoKeyGenerator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands the key list box itself to sbUndo. The button adds no checks of its own, so whatever
    ''' sbUndo does with an empty list is what happens here.
    ''' </summary>
    Private Sub UndoToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoToolStripButton.Click
        Call sbUndo(lstKeys)
    End Sub

    ''' <summary>
    ''' Prints through Word automation rather than a PrintDocument. The text comes from the shared
    ''' strClipboard field, while lstKeys is only used to check that keys exist. The three Word
    ''' references stay Nothing until assigned, which the Catch block depends on.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        Dim PrintDoc As Word.Document
        Dim DocRange As Word.Range
        Dim WordApp As Word.Application
        Dim lintcounter As Integer
        Try

            ' With no keys in the list there is nothing to print, so the user is told to generate
            ' keys and no Word instance is started.
            If lstKeys.Items.Count <= 0 Then
                MsgBox(MSG_Pleasegeneratekeys, MsgBoxStyle.Information, MSG)
                Exit Sub
            End If

            ' A machine with no installed printers is rejected before any Word work, using the
            ' same message as a missing default printer.
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                MsgBox(MSG_Printernotfound, MsgBoxStyle.Critical, MSG)
                Exit Sub
            End If
            ' The default printer name is kept in the strDefPrinter field. An empty string is how
            ' DefaultPrinterName reports that reading the settings failed, so it is treated like
            ' having no printer.
            strDefPrinter = DefaultPrinterName()
            If strDefPrinter = "" Then
                MsgBox(MSG_Printernotfound, MsgBoxStyle.Critical, MSG)
                Exit Sub
            End If

            ' Ends the Word processes left running without a window before a new Word instance
            ' is started.
            Call KillAllWords()

            ' The new instance is created only after KillAllWords. An automation Word has no main
            ' window and would match that sweep, so reversing the order would end the instance
            ' this method is about to use.
            WordApp = New Word.Application
            ' The wait panel is brought to the front and moved into view at (3, 150) before the
            ' slow Word steps begin. It is moved back off to the side when printing finishes.
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewait

            ' Runs 101 passes of the message loop so the panel and its wait text can paint before
            ' the UI thread blocks on the Word calls that follow.
            For lintcounter = 0 To 100
                Application.DoEvents()
            Next

            ' The document starts empty. Setting the text of the zero-length range at position 0
            ' puts the whole of strClipboard at the start of the document.
            PrintDoc = WordApp.Documents.Add
            DocRange = PrintDoc.Range(0, 0)
            DocRange.Text = strClipboard
            ' Saves a copy under AppFiles inside appDataPath before printing. The AppFiles folder
            ' has to exist already, otherwise Word raises a COM error that is handled below.
            PrintDoc.SaveAs(appDataPath & "\AppFiles\PrintData.doc")
            ' Prints through the document's active window, which sends it to Word's active
            ' printer, not necessarily strDefPrinter.
            PrintDoc.ActiveWindow.PrintOut()
            ' Passing True saves any changes on close. Quit ends this Word.
            PrintDoc.Close(True)
            WordApp.Quit()
            ' Forcing a collection and waiting for finalizers releases the runtime wrappers that
            ' still hold the Word COM objects, so the quit Word process can actually exit.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' Returns the panel to (628, 272) and hides it, undoing the earlier move.
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False
        Catch ex As System.Runtime.InteropServices.COMException
            ' WordApp is Nothing when creating the Word instance itself failed, so Quit is called
            ' only on an instance that exists. The document is not closed on this path.
            If WordApp IsNot Nothing Then WordApp.Quit()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Goes through every process and ends those whose main module is WINWORD.EXE, in any letter
    ''' case, and that show no window, so a Word the user works in is left alone. Processes whose
    ''' MainModule cannot be read throw, and the empty Catch skips them.
    ''' </summary>
    Private Sub KillAllWords()

        Dim p As Diagnostics.Process
        Dim processlist() As Diagnostics.Process
        ' Works on a snapshot of the processes running at this moment. Processes started during
        ' the loop are not visited.
        processlist = System.Diagnostics.Process.GetProcesses()
        For Each p In processlist
            Try
                ' The name is upper-cased so a module named winword.exe in any case matches.
                ' Because And evaluates both sides, MainWindowHandle is read for every process
                ' whose module could be read.
                If p.MainModule.ModuleName.ToUpper = "WINWORD.EXE" And p.MainWindowHandle = IntPtr.Zero Then p.Kill()
            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' A new PrinterSettings instance starts out pointing at the system default printer, so its
    ''' PrinterName is that printer's name. Any exception while reading it becomes an empty string,
    ''' which callers treat as no printer. The function is Shared, so it needs no form instance.
    ''' </summary>
    Public Shared Function DefaultPrinterName() As String
        Dim oPS As New System.Drawing.Printing.PrinterSettings
        Try
            DefaultPrinterName = oPS.PrinterName
        Catch ex As System.Exception
            DefaultPrinterName = ""
        Finally
            oPS = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Language handlers all follow one sequence: store the language name in varCulture, then call
    ''' sbSetAsDefaultLanguage and fnGetCulture. Neither call takes an argument, so the field has to
    ''' be set first for the chosen name to be the one they see.
    ''' </summary>
    Private Sub ToolStripMenuItem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem59.Click
        varCulture = "German"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    ''' <summary>
    ''' Same sequence as the other language items. Only the stored name differs.
    ''' </summary>
    Private Sub ToolStripMenuItem92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem92.Click
        varCulture = "Yiddish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem47.Click
        varCulture = "English"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem37.Click
        varCulture = "Croatian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub AfrikaansToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfrikaansToolStripMenuItem1.Click
        varCulture = "Afrikaans"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub AlbanianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlbanianToolStripMenuItem.Click
        varCulture = "Albanian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ArabicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArabicToolStripMenuItem.Click
        varCulture = "Arabic"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub BelarusianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BelarusianToolStripMenuItem.Click
        varCulture = "Belarusian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub BulgarianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulgarianToolStripMenuItem.Click
        varCulture = "Bulgarian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    ''' <summary>
    ''' This item's control is named after the language instead of a numbered menu item, but its
    ''' handler behaves the same way.
    ''' </summary>
    Private Sub Catalan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Catalan.Click
        varCulture = "Catalan"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem39.Click
        varCulture = "Czech"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem41.Click
        varCulture = "Danish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem43.Click
        varCulture = "Dutch"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem49.Click
        varCulture = "Estonian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem51.Click
        varCulture = "Filipino"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem53.Click
        varCulture = "Finnish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem55.Click
        varCulture = "French"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem57.Click
        varCulture = "Galician"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem61.Click
        varCulture = "Greek"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem63.Click
        ' The stored name contains a space. Whatever reads varCulture gets it exactly as written
        ' here.
        varCulture = "Haitian Creole"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click
        varCulture = "Hebrew"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem35.Click
        varCulture = "Hindi"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem44.Click
        varCulture = "Hungarian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem62.Click
        varCulture = "Icelandic"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem64.Click
        varCulture = "Indonesian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem65.Click
        varCulture = "Irish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem66.Click
        varCulture = "Italian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem67.Click
        varCulture = "Japanese"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem68.Click
        varCulture = "Korean"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem69.Click
        varCulture = "Latvian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem70.Click
        varCulture = "Lithuanian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem71.Click
        varCulture = "Macedonian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem72.Click
        varCulture = "Malay"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem73.Click
        varCulture = "Maltese"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem74.Click
        varCulture = "Norwegian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem75.Click
        varCulture = "Persian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem76.Click
        varCulture = "Polish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem77.Click
        varCulture = "Portuguese"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem78.Click
        varCulture = "Romanian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem79.Click
        varCulture = "Russian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem80.Click
        varCulture = "Serbian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem81.Click
        varCulture = "Slovak"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem82.Click
        varCulture = "Slovenian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem83.Click
        varCulture = "Spanish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem84.Click
        varCulture = "Swahili"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem85.Click
        varCulture = "Swedish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem86.Click
        varCulture = "Thai"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem87.Click
        varCulture = "Turkish"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem88.Click
        varCulture = "Ukrainian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem89.Click
        varCulture = "Vietnamese"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub ToolStripMenuItem90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem90.Click
        varCulture = "Welsh"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    ''' <summary>
    ''' Process.Start given a web address opens it with the system's default handler for web links.
    ''' No error handling is applied, so a failure to launch raises an exception from this click.
    ''' </summary>
    Private Sub ContactSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactSupportToolStripMenuItem.Click
        Process.Start("http://www.quaridex.example/support.htm")
    End Sub

    ''' <summary>
    ''' Opens the purchase page the same way as the support item, also without a Try block.
    ''' </summary>
    Private Sub PurchaseLicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseLicenseToolStripMenuItem.Click
        Process.Start("http://www.quaridex.example/products/quickkeygenerator/register/perm")
    End Sub

    ''' <summary>
    ''' Shows the license dialog for objLicense. Cancel leaves everything unchanged; any other
    ''' result goes on to EnableFeature, so closing the dialog by other means still enables
    ''' features.
    ''' </summary>
    Private Sub RegisterQuickKeyGeneratorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterQuickKeyGeneratorToolStripMenuItem.Click
        If DisplayLicenseForm(objLicense) = Windows.Forms.DialogResult.Cancel Then Return
        EnableFeature()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both on the button being cleared and on the one being set. The Checked
    ''' guard makes the key-length handler run once per switch, from the newly selected button.
    ''' </summary>
    Private Sub rdoNumeric_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoNumeric.CheckedChanged
        ' The key-length handler is given the variable s rather than this handler's sender,
        ' together with this event's arguments.
        If rdoNumeric.Checked Then cmbKeyLength_SelectedIndexChanged(s, e)
    End Sub 'rdoNumeric_CheckedChanged

    Private Sub rdoAlbhabetic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoAlbhabetic.CheckedChanged
        If rdoAlbhabetic.Checked Then cmbKeyLength_SelectedIndexChanged(s, e)
    End Sub 'rdoAlbhabetic_CheckedChanged

    Private Sub rdoAlphaNumeric_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoAlphaNumeric.CheckedChanged
        If rdoAlphaNumeric.Checked Then cmbKeyLength_SelectedIndexChanged(s, e)
    End Sub 'rdoAlphaNumeric_CheckedChanged

    ''' <summary>
    ''' The case buttons use the same guard, so changing letter case also re-runs the key-length
    ''' handler exactly once.
    ''' </summary>
    Private Sub rdoUpper_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUpper.CheckedChanged
        If rdoUpper.Checked Then cmbKeyLength_SelectedIndexChanged(s, e)
    End Sub 'rdoUpper_CheckedChanged

    Private Sub rdoLower_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoLower.CheckedChanged
        If rdoLower.Checked Then cmbKeyLength_SelectedIndexChanged(s, e)
    End Sub 'rdoLower_CheckedChanged

    Private Sub rdoCombination_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCombination.CheckedChanged
        If rdoCombination.Checked Then cmbKeyLength_SelectedIndexChanged(s, e)
    End Sub 'rdoCombination_CheckedChanged

    ''' <summary>
    ''' Reacts to edits of the requested key count. When the request equals a maximum above five
    ''' million, it forces duplicates off and re-runs the duplicate handler. On Error Resume Next
    ''' means a failed conversion skips its assignment and leaves that variable at 0, instead of
    ''' raising an error.
    ''' </summary>
    Private Sub txtNumberOfKeys_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumberOfKeys.TextChanged
        On Error Resume Next
        Dim Match As Match
        Dim txtKeysCount As Integer
        Dim lblKeysCount As Integer
        ' Accepts an optional leading plus sign followed by digits only. Text with letters, spaces
        ' or a minus sign fails the match, and the method leaves without changing anything.
        Dim strPattern As String = "^[+]?\d*$"
        Match = Regex.Match(txtNumberOfKeys.Text, strPattern)

        If Not Match.Success Then
            Exit Sub
        Else
            ' txtKeysCount is read from the maximum-keys label and lblKeysCount from the text box,
            ' which is the reverse of what the names suggest. The comparison below only uses them
            ' as a pair. Digit strings too large for an Integer fail CInt, and the variable stays
            ' 0.
            txtKeysCount = CInt(lblMaxKeys.Text)
            lblKeysCount = CInt(txtNumberOfKeys.Text)

            ' Example: with a maximum of 6000000 and 6000000 typed in, both conditions hold and
            ' duplicates are turned off. With 5000000 as the maximum, or 5999999 typed in, the
            ' method exits. A failed conversion left at 0 can never match a maximum above five
            ' million.
            If (txtKeysCount > 5000000) And (lblKeysCount = txtKeysCount) Then
                chkAllowDuplicate.Checked = False
                chkAllowDuplicate.Enabled = False
                ' The handler is called directly because setting Checked to False raises no event
                ' when the box was already clear. This way it always runs with the box unchecked.
                ' The box is disabled only around this call and is re-enabled right after.
                Call chkAllowDuplicate_CheckedChanged(sender, e)
                chkAllowDuplicate.Enabled = True
            Else
                Exit Sub
            End If
        End If
    End Sub 'txtNumberOfKeys_TextChanged

    Private Sub CContentForHelpInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CContentForHelpInfoToolStripMenuItem.Click
        Try
            ' The help file is looked up in the doc folder next to the running executable, not in
            ' the working directory. A missing file or a failure to open it is shown to the user
            ' instead of being raised.
            Process.Start(Path.GetDirectoryName(Application.ExecutablePath) & "\doc\qkghelp.chm")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Compares the running assembly version against the latest version reported by the license
    ''' service. It shows a custom dialog when a newer version exists and a plain message otherwise.
    ''' The variable Url holds the message text, not an address.
    ''' </summary>
    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        Dim ErrMsg As String = String.Empty
        Dim localVersion As New System.Version(My.Application.Info.Version.ToString)
        Dim latestVersion As System.Version = Nothing
        Dim latestVersionResult As String
        Dim referenceurl As String = String.Empty
        Dim email As String = String.Empty
        Dim Url = String.Empty
        Dim cmsg As CustomMessagebox
        ' Asks the license library for the latest version string, passing the service address and
        ' the numeric arguments shown along with ErrMsg, email and referenceurl. Only the returned
        ' string is used afterwards.
        latestVersionResult = objLicense.QlmLicense.GetLatestVersion("http://quicklicensemanager.com/qlmdemo/qlmservice.asmx", 1, 1, 0, ErrMsg, email, referenceurl)
        ' An empty result, for example when the service gives no answer, counts as the local
        ' version, so the user is told they are up to date instead of seeing an error. A non-empty
        ' result has to be in a form System.Version can parse.
        If latestVersionResult.Length > 0 Then
            latestVersion = New System.Version(latestVersionResult)
        Else
            latestVersion = localVersion
        End If
        If latestVersion > localVersion Then
            Url = "You are currently using version " + localVersion.ToString + ". The latest version is " + latestVersion.ToString + ". To download the latest version, use this URL to download:"
            cmsg = New CustomMessagebox(Url)
            cmsg.ShowDialog()
        Else
            MessageBox.Show("You are running the latest version of the software.")
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared eOperation flag to Decrypt before showing the encryption form's default
    ''' instance, so that form opens in decrypt mode. Its file-selection panel is made visible and
    ''' its title set to edDecryption. Show is modeless, so this form stays usable.
    ''' </summary>
    Private Sub OpenDecryptFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDecryptFileToolStripMenuItem.Click
        eOperation = "Decrypt"
        frmEncrypt.pnlSelectFile.Visible = True
        frmEncrypt.Text = edDecryption
        frmEncrypt.Show()
    End Sub

    ''' <summary>
    ''' A language item added later than the others, with the same three-step sequence.
    ''' </summary>
    Private Sub ToolStripMenuItem470_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem470.Click
        varCulture = "Armenian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub AzerbaijaniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AzerbaijaniToolStripMenuItem.Click
        varCulture = "Azerbaijani"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub BasqueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BasqueToolStripMenuItem.Click
        varCulture = "Basque"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub GeorgianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeorgianToolStripMenuItem.Click
        varCulture = "Georgian"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub UrduToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrduToolStripMenuItem.Click
        varCulture = "Urdu"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    Private Sub LatinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LatinToolStripMenuItem.Click
        varCulture = "Latin"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    ''' <summary>
    ''' The two Chinese items differ only by the parenthesised suffix, with no space before it. That
    ''' text is stored exactly, so it is what tells the simplified and traditional choices apart.
    ''' </summary>
    Private Sub Chinese_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chinese.Click
        varCulture = "Chinese(Simplified)"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub

    ''' <summary>
    ''' The traditional variant of the Chinese item, following the same sequence as every other
    ''' language choice.
    ''' </summary>
    Private Sub ToolStripMenuItem93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem93.Click
        varCulture = "Chinese(Traditional)"
        Call sbSetAsDefaultLanguage()
        Call fnGetCulture()
    End Sub
End Class
