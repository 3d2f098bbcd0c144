' Drives the key generator form's closing, printing, file and clipboard menus, and its switch from
' the detached list view back to the full layout. Long operations share one pattern: pnlCopy is
' moved to (3,150) as a wait overlay, Application.DoEvents runs in a loop so it paints, the work
' runs on the UI thread, then the panel returns to (628,272) and hides. Print preview splits
' lstKeys across pages through the shared page, cntr and maxPage fields, while Word printing uses
' the strClipboard text that the Open menu fills. Settings routines read their file path from
' varSaveSettings, so it is set before each call.
Option Strict Off
Option Explicit On

Imports QuickKeyGenerator.modDKG
Imports System.Security.Cryptography
Imports System.IO
Imports Microsoft.Win32
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Partial Public Class frmQuavotoKeyGenerator
    Inherits System.Windows.Forms.Form

#Region "Form Events"

    ''' <summary>
    ''' Closing has two modes. While the detached panel is showing, the close is cancelled and the
    ''' full layout is restored instead. Otherwise the user may be asked to save the keys, the
    ''' current options are written to lastSettings.qkgs, the worker thread th is stopped, and End
    ''' terminates the whole process rather than just this form.
    ''' </summary>
    Private Sub frmQuavotoKeyGenerator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim dlgfiletosave As String
        Dim dlg As SaveFileDialog

        ' varFirstTime is set before btnClose_Click resizes the form, so the Resize handler skips
        ' its detached-view sizing rules during the switch back.
        If pnlDetached.Visible = True Then
            e.Cancel = True
            varFirstTime = True
            btnClose_Click(sender, e)
        Else
            ' The prompt appears only when all three hold: saving is flagged, at least one key
            ' exists and the Export menu item is enabled. Otherwise the outer Else just writes the
            ' settings and the code goes on to stop the thread.
            If varSaveKeys = True And lstKeys.Items.Count > 0 And ExportToolStripMenuItem.Enabled = True Then
                dlgResult = MsgBox(MSG_Wouldyouliketosavegeneratedkeys & "?", MsgBoxStyle.YesNoCancel, MSG)

                ' Anything other than No or Cancel is Yes.
                ' Cancel keeps the form open, saves nothing and leaves the worker running.
                If dlgResult = MsgBoxResult.No Then
                    varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
                    sbSaveSelectedOption()
                ElseIf dlgResult = MsgBoxResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                Else 'Okey, save keys to text file
                    ' e.Cancel is cleared first, so the close still goes ahead if the save dialog
                    ' below is dismissed and the method exits early.
                    e.Cancel = False
                    dlg = New SaveFileDialog

                    dlg.Filter = "Text files (*.txt)|*.txt"
                    dlg.Title = "Save As..."
                    dlg.InitialDirectory = defaultDirectory
                    dlg.ShowDialog()

                    ' The dialog result is not checked, so a dismissed dialog shows up only as an
                    ' empty FileName.
                    dlgfiletosave = dlg.FileName
                    ' An empty FileName means no file was chosen. The worker is aborted and the
                    ' method returns, skipping the settings save, the Resume/Abort block and End
                    ' below, while the form still closes because e.Cancel is False.
                    If dlgfiletosave.Length = 0 Then
                        If th.IsAlive Then th.Abort()
                        Exit Sub
                    End If
                    ' Each DoEvents loop lets pending paint messages run, so the overlay actually
                    ' appears before the blocking file write begins.
                    For i = 0 To 50
                        Application.DoEvents()
                    Next
                    pnlCopy.BringToFront()
                    pnlCopy.Visible = True
                    pnlCopy.Location = New Point(3, 150)
                    lblKeysAreSaving.Text = MSG_Keysarebeingsavedtotextfile

                    For i = 0 To 50
                        Application.DoEvents()
                    Next
                    ' This writes the contents of lstKeys to the chosen path synchronously. The
                    ' overlay stays up until it returns.
                    sbListviewToFile(lstKeys, dlgfiletosave)
                    pnlCopy.Location = New Point(628, 272)
                    pnlCopy.Visible = False
                    varSaveKeys = True
                    varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
                    sbSaveSelectedOption()
                End If

                ' Both the No and Yes branches reach this point, so in either case the settings
                ' file is written a second time after the write inside the branch.
                varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
                sbSaveSelectedOption()
            Else
                varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
                sbSaveSelectedOption()
            End If

            ' The thread is resumed before Abort because aborting a suspended thread raises
            ' ThreadStateException in the caller. The End statement that follows runs whether or
            ' not the thread was alive.
            If th.IsAlive Then
                If th.ThreadState = System.Threading.ThreadState.Suspended Then th.Resume()
                th.Abort()
            End If
            End
        End If
    End Sub

#End Region

#Region "Print Preview"

    ''' <summary>
    ''' Each preview resets the shared paging state (page, cntr, maxPage) before the dialog starts
    ''' calling Print_PrintPage. Any exception from building or showing the preview is reported in a
    ''' message box.
    ''' </summary>
    Private Sub PrintPrieveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPrieveToolStripMenuItem.Click
        Dim ex As Exception

        If lstKeys.Items.Count <= 0 Then
            MessageBox.Show(MSG_Pleasegeneratekeys)
            Exit Sub
        Else
            Try

                ' A new PrintDocument is created for each preview, so handlers are never attached
                ' twice to the same document.
                dlgPrintPreview.Document = PreparePrintDocument()
                page = 1
                cntr = 0
                ' maxPage is a ceiling division at 35 keys per page. For example, 70 keys gives
                ' 69\35+1 = 2 pages, 71 keys gives 70\35+1 = 3, and a single key gives 1.
                maxPage = (lstKeys.Items.Count - 1) \ 35 + 1
                If (maxPage = 0) Then
                    maxPage = 1
                End If
                dlgPrintPreview.WindowState = FormWindowState.Maximized
                dlgPrintPreview.ShowIcon = False
                dlgPrintPreview.ShowDialog()
            Catch ex
                MsgBox(ex.Message.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns a document whose only PrintPage handler is Print_PrintPage. All paging state lives
    ''' in the form fields rather than in the document.
    ''' </summary>
    Private Function PreparePrintDocument() As PrintDocument
        Dim myPrintDocument As New PrintDocument
        AddHandler (myPrintDocument.PrintPage), _
        New PrintPageEventHandler(AddressOf Print_PrintPage)

        Return myPrintDocument
    End Function

    ''' <summary>
    ''' Called once per page. cntr is the running index into lstKeys across calls, so each page
    ''' continues where the previous one stopped. Up to 35 keys are joined, each followed by two
    ''' line breaks so keys are separated by a blank line, and the text is drawn in the form's font
    ''' inside the page margins.
    ''' </summary>
    Private Sub Print_PrintPage(ByVal sender As Object, ByVal e As _
    System.Drawing.Printing.PrintPageEventArgs)

        Dim g As Graphics
        Dim countLine As Integer = 0
        Dim str As String = String.Empty

        g = e.Graphics

        While cntr <= lstKeys.Items.Count - 1

            str = str + lstKeys.Items(cntr).ToString() & vbCrLf & vbCrLf
            cntr += 1
            countLine += 1
            ' The 35 here must match the divisor used for maxPage in the preview click handler, or
            ' the page count and the page contents fall out of step.
            If countLine = 35 Then Exit While
        End While
        g.DrawString(str, Me.Font, Brushes.Black, e.MarginBounds)

        ' page counts pages already drawn plus one. With 70 keys, the first call sets page to 2 (2
        ' <= 2, more pages) and the second sets it to 3, which ends printing. The reset then lets
        ' a later pass, such as printing from the preview window, start again at the first key.
        page = page + 1
        e.HasMorePages = (page <= maxPage)
        If e.HasMorePages = False Then
            page = 1
            cntr = 0
            countLine = 0
        End If
    End Sub

#End Region

#Region "Print"

    ''' <summary>
    ''' Printing goes through Word rather than PrintDocument. After checking that keys exist, that
    ''' at least one printer is installed and that a default printer name is found, it closes other
    ''' Word instances, builds a document from strClipboard, saves it as PrintData.doc under
    ''' appDataPath\AppFiles, prints it and quits Word.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click 'Print.Click
        Dim app As Microsoft.Office.Interop.Word.Application
        Try
            Dim doc As Microsoft.Office.Interop.Word.Document
            Dim rng As Microsoft.Office.Interop.Word.Range
            Dim obj1 As Object
            Dim obj2 As Object
            Dim obj3 As Object
            Dim filename As Object
            Dim FileFormat As Object
            Dim LockComments As Object
            Dim Password As Object
            Dim AddToRecentFiles As Object
            Dim WritePassword As Object
            Dim ReadOnlyRecommended As Object
            Dim EmbedTrueTypeFonts As Object
            Dim SaveNativePictureFormat As Object
            Dim SaveFormsData As Object
            Dim SaveAsAOCELetter As Object
            Dim Encoding As Object
            Dim InsertLineBreaks As Object
            Dim AllowSubstitutions As Object
            Dim LineEnding As Object
            Dim AddBiDiMarks As Object
            Dim vWhat1 As Object
            Dim vCopies As Object
            Dim vPages As Object
            Dim vRange As Object
            Dim vOutputFileName As Object
            Dim vFrom As Object
            Dim vTo As Object
            Dim vItem As Object
            Dim vNumCopies As Object
            Dim vPageType As Object
            Dim vPrintToFile As Object
            Dim vCollate As Object
            Dim vFileName As Object
            Dim vActivePrinterMacGX As Object
            Dim vManualDuplexPrint As Object

            ' Only the item count of lstKeys is checked. The printed text comes from strClipboard,
            ' which the Open menu fills.
            If lstKeys.Items.Count <= 0 Then
                MsgBox(MSG_Pleasegeneratekeys, MsgBoxStyle.Information, MSG)
                Exit Sub
            End If
            If (System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0) Then
                MsgBox(MSG_Printernotfound, MsgBoxStyle.Critical, MSG)
                Exit Sub
            End If

            strDefPrinter = DefaultPrinterName()
            If strDefPrinter = "" Then
                MsgBox(MSG_Printernotfound, MsgBoxStyle.Critical, MSG)
                Exit Sub
            End If

            ' Existing Word processes are ended before a new Word application is started for this
            ' job.
            KillAllWords()

            app = New Microsoft.Office.Interop.Word.ApplicationClass
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewait

            For i = 0 To 100
                Application.DoEvents()
            Next

            ' System.Reflection.Missing.Value tells COM interop to use Word's default for each
            ' optional argument. Here Documents.Add with all defaults creates a blank document.
            obj1 = System.Reflection.Missing.Value
            obj2 = System.Reflection.Missing.Value
            obj3 = System.Reflection.Missing.Value
            doc = app.Documents.Add(obj1, obj2, obj3, obj3)
            ' Range(0, 0) is the start of the empty document, so assigning Text makes strClipboard
            ' the whole body.
            rng = doc.Range(0, 0)
            rng.Text = strClipboard

            ' The path is fixed, so every print overwrites the same PrintData.doc file.
            filename = String.Concat(appDataPath, "\AppFiles\PrintData.doc")
            FileFormat = System.Reflection.Missing.Value
            LockComments = System.Reflection.Missing.Value
            Password = System.Reflection.Missing.Value
            AddToRecentFiles = System.Reflection.Missing.Value
            WritePassword = System.Reflection.Missing.Value
            ReadOnlyRecommended = System.Reflection.Missing.Value
            EmbedTrueTypeFonts = System.Reflection.Missing.Value
            SaveNativePictureFormat = System.Reflection.Missing.Value
            SaveFormsData = System.Reflection.Missing.Value
            SaveAsAOCELetter = System.Reflection.Missing.Value
            Encoding = System.Reflection.Missing.Value
            InsertLineBreaks = System.Reflection.Missing.Value
            AllowSubstitutions = System.Reflection.Missing.Value
            LineEnding = System.Reflection.Missing.Value
            AddBiDiMarks = System.Reflection.Missing.Value

            doc.SaveAs(filename, FileFormat, LockComments, Password, AddToRecentFiles, WritePassword, ReadOnlyRecommended, EmbedTrueTypeFonts, SaveNativePictureFormat, SaveFormsData, SaveAsAOCELetter, Encoding, InsertLineBreaks, AllowSubstitutions, LineEnding, AddBiDiMarks)

            vWhat1 = System.Reflection.Missing.Value
            vCopies = System.Reflection.Missing.Value
            vPages = System.Reflection.Missing.Value
            vRange = System.Reflection.Missing.Value
            vOutputFileName = System.Reflection.Missing.Value
            vFrom = System.Reflection.Missing.Value
            vTo = System.Reflection.Missing.Value
            vItem = System.Reflection.Missing.Value
            vNumCopies = System.Reflection.Missing.Value
            vPageType = System.Reflection.Missing.Value
            vPrintToFile = System.Reflection.Missing.Value
            vCollate = System.Reflection.Missing.Value
            vFileName = System.Reflection.Missing.Value
            vActivePrinterMacGX = System.Reflection.Missing.Value
            vManualDuplexPrint = System.Reflection.Missing.Value
            ' With every PrintOut argument left at its default, Word prints the whole document
            ' once using its own current printer settings.
            doc.ActiveWindow.PrintOut(vWhat1, vCopies, vPages, vRange, vOutputFileName, vFrom, vTo, vItem, vNumCopies, vPageType, vPrintToFile, vCollate, vFileName, vActivePrinterMacGX, vManualDuplexPrint)

            ' Close(True) saves changes and Quit ends this Word. The two GC calls then let the
            ' runtime release the COM wrappers that still reference Word objects.
            doc.Close(True)
            app.Quit()
            GC.Collect()
            GC.WaitForPendingFinalizers()

            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False

        Catch err As COMException
            If app IsNot Nothing Then app.Quit()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False

            MsgBox(err.Message)
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Menu Copy, Open, LoadSettigns, SaveSettings"

    ''' <summary>
    ''' This menu copies through sbCopy with no empty-list check. The toolbar Copy button instead
    ''' checks for an empty list and uses CopyListBoxToClipboard.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click 'Copy Keys. Menu 
        pnlCopy.BringToFront()
        pnlCopy.Visible = True
        pnlCopy.Location = New Point(3, 150)
        lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingcopied

        For i = 0 To 50
            Application.DoEvents()
        Next

        sbCopy(lstKeys)

        pnlCopy.Location = New Point(628, 272)
        pnlCopy.Visible = False
    End Sub

    ''' <summary>
    ''' Loads keys from a text file into both lstKeys and lstDetached. Each line is also written
    ''' through the module writer s to appDataPath\AppFiles\file.txt, and that copy is then read
    ''' back whole into strClipboard for later printing and copying. Any exception shows the
    ''' OperationCancelled message.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        'Open Keys From Text File

        Try
            Dim openFileExport As OpenFileDialog
            Dim fileToOpen As String
            Dim fs As FileStream
            Dim sr As StreamReader
            Dim tmpline As String

            openFileExport = New OpenFileDialog
            openFileExport.Title = "Open..."
            openFileExport.Filter = "Text Files (*.txt)|*.txt"
            openFileExport.InitialDirectory = defaultDirectory
            openFileExport.ShowDialog()

            fileToOpen = openFileExport.FileName

            ' A dismissed dialog leaves FileName empty. Both lists and strClipboard are then left
            ' as they were.
            If fileToOpen.Length = 0 Then
                Exit Sub
            Else
                fs = New FileStream(fileToOpen, FileMode.Open, FileAccess.Read)
                sr = New StreamReader(fs)

                ' The lists are cleared only after the source FileStream has opened. If opening
                ' fails, the Catch runs before anything has been cleared.
                lstKeys.Items.Clear()
                lstDetached.Items.Clear()
                strClipboard = String.Empty
                ' BeginUpdate and EndUpdate suppress repainting while many items are added, and
                ' each call must stay paired.
                lstKeys.BeginUpdate()
                lstDetached.BeginUpdate()

                Dim fsNew As New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Create, FileAccess.Write)
                s = New StreamWriter(fsNew)
                pnlCopy.BringToFront()
                pnlCopy.Visible = True
                pnlCopy.Location = New Point(3, 150)
                lblKeysAreSaving.Text = MSG_Pleasewait

                For i = 0 To 50
                    Application.DoEvents()
                Next

                While Not sr.EndOfStream
                    tmpline = sr.ReadLine()
                    s.WriteLine(tmpline)
                    lstKeys.Items.Add(tmpline)
                    lstDetached.Items.Add(tmpline)

                End While
                lstKeys.EndUpdate()
                lstDetached.EndUpdate()
                fs.Close()
                s.Close()

                ' The copy file is reopened only after s.Close, which flushes the writer, so
                ' ReadToEnd sees every line. Since WriteLine was used, strClipboard ends with a
                ' line break. For example, the lines A and B become "A", CRLF, "B", CRLF.
                modDKG.fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Open, FileAccess.Read)
                objReader = New StreamReader(modDKG.fs)
                strClipboard = objReader.ReadToEnd
                objReader.Close()

                ' When chkCopyClipBoard is unchecked, the clipboard is emptied rather than left
                ' with its earlier contents.
                If chkCopyClipBoard.Checked = True Then
                    Clipboard.Clear()
                    Clipboard.SetDataObject(strClipboard)

                Else
                    Clipboard.Clear()
                End If

                pnlCopy.Location = New Point(628, 272)
                pnlCopy.Visible = False
                btnClear.Enabled = True
            End If

        Catch
            MsgBox(MSG_OperationCancelled, MsgBoxStyle.Critical, MSG)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen path is stored in varSaveSettings, which sbSaveSelectedOption reads. It stays set
    ''' until another action changes it, for example when closing the form resets it to
    ''' lastSettings.qkgs.
    ''' </summary>
    Private Sub SettingsAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsAsToolStripMenuItem.Click
        'Save settings if File>Save As

        Dim saveFileSettingsAs As SaveFileDialog
        saveFileSettingsAs = New SaveFileDialog
        saveFileSettingsAs.Title = "Save Settings As..."
        saveFileSettingsAs.Filter = "Setting file Types (.qkgs)|*.qkgs"
        saveFileSettingsAs.InitialDirectory = defaultDirectory & "\Settings"
        saveFileSettingsAs.ShowDialog()

        If saveFileSettingsAs.FileName.Length <= 0 Then
            Exit Sub
        Else
            varSaveSettings = saveFileSettingsAs.FileName
            sbSaveSelectedOption()
        End If

    End Sub

    ''' <summary>
    ''' sbShowSelectedOption applies the file named in varSaveSettings to the controls. The
    ''' character-type group is then enabled or disabled depending on whether rdoNumeric is checked
    ''' after loading.
    ''' </summary>
    Private Sub LoadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        'Load a settings

        Dim openFileSettings As OpenFileDialog
        openFileSettings = New OpenFileDialog
        openFileSettings.Title = "Load Settings..."
        openFileSettings.Filter = "Setting file Types (.qkgs)|*.qkgs"
        openFileSettings.InitialDirectory = defaultDirectory & "\Settings"
        openFileSettings.ShowDialog()

        If openFileSettings.FileName.Length <= 0 Then
            Exit Sub
        Else
            varSaveSettings = openFileSettings.FileName
            sbShowSelectedOption()
            If rdoNumeric.Checked = False Then
                sbEnableCharTypes(grbCharacterType)
            End If
            If rdoNumeric.Checked = True Then
                sbDisableCharTypes(grbCharacterType)
            End If

        End If

    End Sub

#End Region

#Region "Tool Strip Items"

    ''' <summary>
    ''' The toolbar Save button has no logic of its own and runs the Save File As menu handler with
    ''' the same arguments.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveFileAsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The clipboard is cleared before CopyListBoxToClipboard runs, so nothing left from an earlier
    ''' copy remains if that routine places no data.
    ''' </summary>
    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click 'Copy keys to clipboard button
        If lstKeys.Items.Count <= 0 Then
            MsgBox(MSG_Pleasegeneratekeys, MsgBoxStyle.Information, MSG)
            Exit Sub
        End If
        pnlCopy.BringToFront()
        pnlCopy.Visible = True
        pnlCopy.Location = New Point(3, 150)
        lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingcopied

        For i = 0 To 50
            Application.DoEvents()
        Next

        Clipboard.Clear()
        CopyListBoxToClipboard()

        pnlCopy.Location = New Point(628, 272)
        pnlCopy.Visible = False

    End Sub

#End Region

#Region "CmsListBox"

    ''' <summary>
    ''' The context menu opens at the click point, in coordinates relative to lstKeys.
    ''' </summary>
    Private Sub lstKeys_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstKeys.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            cmsListBox.Show(lstKeys, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked item's Name, so renaming a menu item in the designer silently
    ''' disables its branch. On Error GoTo 0 turns off any active error handler, so errors propagate
    ''' to the caller. lst is pointed at lstKeys before any branch runs. varCopy is reset at the
    ''' end, except when Copy All or Select All exits early on an empty list.
    ''' </summary>
    Private Sub cmsListBox_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsListBox.ItemClicked
        On Error GoTo 0
        lst = lstKeys
        cmsListBox.Visible = False

        If e.ClickedItem.Name = "cmsCut" Then
            sbCut(lstKeys)

        ElseIf e.ClickedItem.Name = "cmsCopySelected" Then
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingcopied

            For t = 0 To 50
                Application.DoEvents()
            Next
            sbCopy(lstKeys)
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False

        ElseIf e.ClickedItem.Name = "cmsUndo" Then
            sbUndo(lstKeys)

        ElseIf e.ClickedItem.Name = "cmsCopyAll" Then
            If lstKeys.Items.Count <= 0 Then Exit Sub
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingcopied

            For t = 0 To 50
                Application.DoEvents()
            Next
            Clipboard.Clear()
            CopyListBoxToClipboard()
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False

        ElseIf e.ClickedItem.Name = "cmsPaste" Then
            sbPaste(lstKeys)

        ElseIf e.ClickedItem.Name = "cmsDelete" Then
            sbDelete(lstKeys)

        ElseIf e.ClickedItem.Name = "cmsSelectAll" Then
            If lstKeys.Items.Count <= 0 Then Exit Sub
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingselected
            For t = 0 To 50
                Application.DoEvents()
            Next
            Dim index1 As Integer
            Dim index2 As Integer
            Dim I As Integer
            lstKeys.BeginUpdate()
            ' IndexFromPoint(0, 0) gives the item at the top of the visible area, saved before the
            ' loop so the scroll position can be restored afterwards.
            index1 = lstKeys.IndexFromPoint(0, 0)
            index2 = lstKeys.SelectedIndex
            ' The loop assigns SelectedIndex to every item in turn. BeginUpdate keeps the list
            ' from repainting on each assignment.
            For I = 0 To lstKeys.Items.Count - 1
                lstKeys.SelectedIndex = I
            Next
            lstKeys.TopIndex = index1
            ' Clearing and then setting item 0 leaves the first item selected whatever its state
            ' was after the loop.
            Call lstKeys.SetSelected(0, False)
            Call lstKeys.SetSelected(0, True)

            lstKeys.EndUpdate()
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False
        End If
        varCopy = False
    End Sub

#End Region

#Region "Detached Button, Resize"
    ''' <summary>
    ''' Restores the full layout: fixed border, detached panel hidden, btnExit shown in place of
    ''' btnClose, chkDetachWindow unchecked, the form set to 343x653, pnlOperation moved to y 558,
    ''' and the menu, toolbar and option groups shown again. varFirstTime is set first so the Resize
    ''' events raised by these changes are ignored.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click 'Detach button
        varFirstTime = True
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        isDetachedClicked = False
        pnlDetached.Hide()

        btnClose.Visible = False
        btnExit.Visible = True
        chkDetachWindow.Checked = False
        Me.Size = New Drawing.Size(343, 653)
        pnlOperation.Location = New Drawing.Point(0, 558)

        mnuDKG.Show()
        ToolStrip1.Show()
        grbCharacterType.Show()
        grbDelimiters.Show()
        grbDelimiterSpacing.Show()
        grbKeyLength.Show()
        grbKeys.Show()
        grbKeyType.Show()
        chkDetachWindow.Show()
    End Sub

    ''' <summary>
    ''' Rules apply only after the first resize and while the detached panel is visible. Height is
    ''' held at 108 or more by resizing again, which raises this event once more. pnlDrag is shown
    ''' only when height is at least 429 and lstDetached is empty, so 500 with an empty list shows
    ''' it and 400 hides it. Width is locked at 343, and pnlOperation sits directly below
    ''' pnlDetached.
    ''' </summary>
    Private Sub frmQuavotoKeyGenerator_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If varFirstTime = True Then
        ElseIf pnlDetached.Visible = True And varFirstTime = False Then
            If Me.Size.Height < 108 Then
                Me.Size = New Drawing.Size(Me.Width, 108)
            End If
            If Me.Size.Height < 429 Or lstDetached.Items.Count > 0 Then
                pnlDrag.Visible = False
            Else
                pnlDrag.Visible = True
            End If

            Me.MinimumSize = New Drawing.Size(343, 0)
            Me.MaximumSize = New Drawing.Size(343, Integer.MaxValue)
            pnlOperation.Location = New Drawing.Point(0, pnlDetached.Size.Height)

            pnlDetached.ResumeLayout()
            pnlOperation.ResumeLayout()
        End If

    End Sub

#End Region

#Region "Delete Cut, Copy, Paste on detached form"

    ''' <summary>
    ''' Opens the detached list's own context menu at the click point.
    ''' </summary>
    Private Sub lstDetached_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDetached.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            cmsListBox1.Show(lstDetached, e.Location)
        End If

    End Sub

    ''' <summary>
    ''' Detached counterpart of the lstKeys menu, dispatched on designer item names: 20 undo, 21
    ''' cut, 22 copy selected, 23 copy all, 24 paste, 25 delete and 26 select all. The local lst and
    ''' cntr hide the outer members of the same names, so the lst set by the other menu and the
    ''' print cursor are not touched. varCopy is not reset here.
    ''' </summary>
    Private Sub cmsListBox1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsListBox1.ItemClicked
        On Error GoTo 0
        Dim userInput As String = String.Empty
        Dim cntr As Integer = 0
        Dim cntr1 As Integer = 0
        Dim lst As ListBox = lstDetached
        cmsListBox1.Visible = False

        If e.ClickedItem.Name = "ToolStripMenuItem21" Then
            sbCutDetached(lstDetached)

        ElseIf e.ClickedItem.Name = "ToolStripMenuItem22" Then
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingcopied

            For i = 0 To 50
                Application.DoEvents()
            Next
            sbCopyDetached(lstDetached)
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False

        ElseIf e.ClickedItem.Name = "ToolStripMenuItem20" Then
            sbUndoDetached(lstDetached)

        ElseIf e.ClickedItem.Name = "ToolStripMenuItem23" Then
            If lstDetached.Items.Count <= 0 Then Exit Sub
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingcopied

            For i = 0 To 50
                Application.DoEvents()
            Next
            Clipboard.Clear()
            ' This is the same CopyListBoxToClipboard call the lstKeys menu uses. It takes no list
            ' argument, unlike the other detached branches that pass lstDetached.
            CopyListBoxToClipboard()
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False

        ElseIf e.ClickedItem.Name = "ToolStripMenuItem24" Then
            sbPasteDetached(lstDetached)

        ElseIf e.ClickedItem.Name = "ToolStripMenuItem25" Then
            sbDeleteDetached(lstDetached)

        ElseIf e.ClickedItem.Name = "ToolStripMenuItem26" Then
            If lstDetached.Items.Count <= 0 Then Exit Sub
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingselected
            For i = 0 To 50
                Application.DoEvents()
            Next
            Dim index As Integer
            Dim index2 As Integer
            Dim j As Integer

            lstDetached.BeginUpdate()
            ' This saves the top visible item so that TopIndex can restore the scroll position
            ' after the selection loop, the same as in the lstKeys handler.
            index = lstDetached.IndexFromPoint(0, 0)
            index2 = lstDetached.SelectedIndex
            For j = 0 To lstDetached.Items.Count - 1
                lstDetached.SelectedIndex = j
            Next
            lstDetached.TopIndex = index

            Call lstDetached.SetSelected(0, False)
            Call lstDetached.SetSelected(0, True)

            lstDetached.EndUpdate()
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The Edit menu and toolbar handlers below always act on lstKeys, even while the detached list
    ''' is showing.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        sbUndo(lstKeys)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        sbCut(lstKeys)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        sbPaste(lstKeys)
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        sbDelete(lstKeys)
    End Sub

    Private Sub DeleteToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripButton1.Click
        sbDelete(lstKeys)
    End Sub

#End Region

End Class
