' Generates keys on a worker thread and handles the form's commands around that run: pause,
' resume, stop, clear, copy, select, save to text, export, and saving or restoring the option
' settings. btnGenerate_Click checks the key count and starts an STA thread on sbRunGenerate. If
' the previous keys are still unsaved, that method offers to save them. Otherwise it locks the
' option controls, reads the options, runs one of four generators and then unlocks the controls.
' The field th, varSaveKeys and the list controls are shared by the generate, pause and stop
' handlers. sbSaveSelectedOption writes lines of underscore-separated fields that
' sbShowSelectedOption splits to find controls by name.
Option Explicit On
Imports System
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

Partial Public Class frmQuavotoKeyGenerator
    Inherits Form

    ''' <summary>
    ''' Runs on the thread th built by btnGenerate_Click. Answering Yes to the save prompt saves and
    ''' returns without generating, so the user must press Generate again. Cancel returns at once.
    ''' No falls through to a fresh generation run.
    ''' </summary>
    Public Sub sbRunGenerate()

        Dim answer As MsgBoxResult
        Dim sfd As SaveFileDialog
        Dim strFileName As String
        Dim doEve As Integer
        Dim doEve1 As Integer

        ' savePromptCount is 1 only while the save prompt is open, and every answer sets it back
        ' to 0. The prompt appears only when the last run's keys are marked unsaved.
        If savePromptCount < 1 Then
            ' The prompt needs varSaveKeys, which is set at the end of each run and by the export
            ' handlers. It also needs either the Export menu enabled or the character-type group
            ' disabled, which restoring the rdoNumeric option causes.
            If (varSaveKeys = True And ExportToolStripMenuItem.Enabled = True) Or (varSaveKeys = True And grbCharacterType.Enabled = False) Then
                savePromptCount = 1
                answer = MsgBox(MSG_Wouldyouliketosavegeneratedkeys & "?", MsgBoxStyle.YesNoCancel, MSG)
                If answer = vbNo Then
                    savePromptCount = 0
                ElseIf answer = vbCancel Then
                    savePromptCount = 0
                    btnGenerate.Enabled = True

                    Exit Sub
                Else

                    savePromptCount = 0
                    ' btnGenerate_Click disabled the button before starting this thread. No
                    ' generation follows on this branch, so the button is re-enabled here.
                    btnGenerate.Enabled = True
                    sfd = New SaveFileDialog
                    sfd.Filter = "Text files (*.txt)|*.txt"
                    sfd.Title = "Save File As..."
                    sfd.InitialDirectory = defaultDirectory
                    sfd.ShowDialog()


                    strFileName = sfd.FileName


                    ' An empty FileName is how a dismissed dialog is detected. varSaveKeys stays
                    ' True, so the prompt appears again on the next Generate.
                    If strFileName.Length = 0 Then

                        Exit Sub
                    End If
                    ' The loop runs 51 times (0 to 50 inclusive) and pumps pending window messages
                    ' each time.
                    For doEve = 0 To 50
                        Application.DoEvents()

                    Next
                    pnlCopy.BringToFront()
                    pnlCopy.Visible = True
                    ' (3,150) is the on-screen spot for the progress panels. (628,272) is where
                    ' pnlCopy is parked when hidden, the same pair used by the copy, select and
                    ' save-as handlers.
                    pnlCopy.Location = New Point(3, 150)
                    lblKeysAreSaving.Text = MSG_Keysarebeingsavedtotextfile
                    For doEve1 = 0 To 50
                        Application.DoEvents()

                    Next
                    sbListviewToFile(lstKeys, strFileName)
                    pnlCopy.Location = New Point(628, 272)
                    pnlCopy.Visible = False
                    varSaveKeys = False
                    Exit Sub
                End If
            End If
        End If

        ' This is the generation path. Every option control, menu and toolbar is locked so the
        ' settings cannot change mid-run, and only Pause and Stop stay usable.
        pnlStatus.Visible = True
        pnlStatus.Location = New Point(3, 150)
        grbKeyType.Enabled = False
        grbCharacterType.Enabled = False
        grbDelimiters.Enabled = False

        grbKeyLength.Enabled = False

        chkCopyClipBoard.Enabled = False
        btnClear.Enabled = False
        btnGenerate.Enabled = False
        btnPause.Enabled = True
        btnStop.Enabled = True
        FileToolStripMenuItem.Enabled = False
        EditToolStripMenuItem.Enabled = False
        ExportToolStripMenuItem.Enabled = False
        ToolStrip1.Enabled = False

        lstKeys.Items.Clear()
        lstDetached.Items.Clear()

        ' Painting is suspended while keys are added. EndUpdate below ends it on a normal finish,
        ' and btnStop_Click ends it when the run is aborted.
        lstKeys.BeginUpdate()
        lstDetached.BeginUpdate()

        btnPause.Focus()

        ' Val reads only the leading number of the combo text, and gives 0 for text that does not
        ' start with a digit.
        varDelimiterSpace = Val(cmbDelimiterSpacing.Text)

        sbGetCharacterType(grbKeyType, grbCharacterType)
        sbGetDelimiter(grbDelimiters)

        ' Called after the key-type and delimiter readers, so it runs with the choices they just
        ' read.
        sbGetAllKeyChar()


        ' Choosing the first key-length entry clears the delimiter, so that choice always leads to
        ' one of the two no-delimiter generators below.
        If cmbKeyLength.SelectedIndex = 0 Then
            varDelimiter = ""
        End If


        table.CaseSensitive = True

        ' The branches cover all four combinations of duplicates allowed and delimiter present, so
        ' exactly one generator runs. For example, duplicates allowed with delimiter "-" picks
        ' _DD, while duplicates forbidden with no delimiter picks _UND. Each gets the trimmed
        ' key-length and count text.
        If chkAllowDuplicate.Checked = True And varDelimiter = "" Then
            sbGetUniqueCode_DND(lblKeyNumber, lstDetached, lstKeys, Trim(cmbKeyLength.Text), Trim(txtNumberOfKeys.Text), chkCopyClipBoard)

        ElseIf chkAllowDuplicate.Checked Then
            sbGetUniqueCode_DD(lblKeyNumber, lstDetached, lstKeys, Trim(cmbKeyLength.Text), Trim(txtNumberOfKeys.Text), chkCopyClipBoard)

        ElseIf chkAllowDuplicate.Checked = False And varDelimiter = "" Then
            sbGetUniqueCode_UND(lblKeyNumber, lstDetached, lstKeys, Trim(cmbKeyLength.Text), Trim(txtNumberOfKeys.Text), chkCopyClipBoard)

        ElseIf chkAllowDuplicate.Checked = False Then
            sbGetUniqueCode_UD(lblKeyNumber, lstDetached, lstKeys, Trim(cmbKeyLength.Text), Trim(txtNumberOfKeys.Text), chkCopyClipBoard)

        End If


        pnlStatus.Location = New Point(600, 100)
        pnlStatus.Visible = False

        lstKeys.EndUpdate()
        lstDetached.EndUpdate()

        grbKeyType.Enabled = True
        grbCharacterType.Enabled = True
        grbDelimiters.Enabled = True

        grbKeyLength.Enabled = True
        chkCopyClipBoard.Enabled = True

        FileToolStripMenuItem.Enabled = True
        ' Edit and Export, disabled above, are not switched back on directly here. Their state is
        ' left to EnableFeature.
        EnableFeature()
        ToolStrip1.Enabled = True
        btnClear.Enabled = True
        btnGenerate.Enabled = True
        btnPause.Enabled = False
        btnStop.Enabled = False

        ' Marks the new keys as unsaved, which arms the save prompt at the start of the next run.
        varSaveKeys = True
        varCopy = True

        lstKeys.Focus()

        ' Whatever was on the clipboard is removed either way. strClipboard is placed there only
        ' when the copy option is checked.
        If chkCopyClipBoard.Checked = True Then
            Clipboard.Clear()
            Clipboard.SetText(strClipboard)

        Else

            Clipboard.Clear()
        End If


        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Normal
        End If


        tempPnl = pnlCopy
        GC.Collect()
        GC.WaitForPendingFinalizers()


        ' th is the thread running this method, so this statement ends the run.
        th.Abort()
    End Sub

    ''' <summary>
    ''' A blank box, "0" or "-5" is rejected before any thread is created. Val reads only a leading
    ''' number, so "12abc" counts as 12.
    ''' </summary>
    Public Sub btnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        If Trim(txtNumberOfKeys.Text) = "" Or Val(Trim(txtNumberOfKeys.Text)) <= 0 Then
            MsgBox(MSG_Pleaseenternumberofkeystogenerate, MsgBoxStyle.Information, MSG)
            Exit Sub
        End If


        pnlDrag.Visible = False
        varCopy = False
        pnlStatus.BringToFront()


        ' A new thread replaces th on every run. The pause and stop handlers act on whatever th
        ' holds.
        th = New Threading.Thread(AddressOf sbRunGenerate)

        th.Priority = ThreadPriority.Highest
        ' The thread is set to STA because the clipboard calls and SaveFileDialog in sbRunGenerate
        ' need a single-threaded apartment.
        th.SetApartmentState(ApartmentState.STA)

        ' Disabled before the thread starts so a second click cannot start another run.
        ' sbRunGenerate or btnStop_Click turn it back on.
        btnGenerate.Enabled = False

        ' Ended before the worker starts, so its BeginUpdate holds while it adds keys.
        lstDetached.EndUpdate()
        lstKeys.EndUpdate()

        th.Start()
    End Sub
    ''' <summary>
    ''' Does nothing when the list is empty. Otherwise it clears varSaveKeys, so the next Generate
    ''' will not offer to save the discarded keys.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If lstKeys.Items.Count <= 0 Then

            Exit Sub
        End If

        varSaveKeys = False
        pnlDrag.Visible = True

        ' Both lists are cleared before and after ending any pending BeginUpdate, then repainted.
        lstDetached.Items.Clear()
        lstKeys.Items.Clear()
        lstDetached.EndUpdate()
        lstKeys.EndUpdate()
        lstDetached.Items.Clear()
        lstKeys.Items.Clear()
        lstDetached.Refresh()
        lstKeys.Refresh()
    End Sub

    ''' <summary>
    ''' The caption decides the action. Suspend is called only on a running thread and Resume only
    ''' on a suspended one, but the caption flips in every case.
    ''' </summary>
    Public Sub btnPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPause.Click
        If btnPause.Text = MSG_Pause Then

            btnPause.Text = MSG_Resume
            If th.ThreadState = ThreadState.Running Then
                th.Suspend()
            End If

        Else
            btnPause.Text = MSG_Pause
            If th.ThreadState = ThreadState.Suspended Then
                th.Resume()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The lists are emptied first. Everything else happens only if a generation thread is still
    ''' alive.
    ''' </summary>
    Public Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click


        lstKeys.Items.Clear()
        lstDetached.Items.Clear()
        lstDetached.Refresh()
        lstKeys.Refresh()

        If th.IsAlive Then

            ' A suspended thread is resumed before Abort because Abort does not stop a thread
            ' while it is suspended.
            If th.ThreadState = ThreadState.Suspended Then
                th.Resume()
            End If

            th.Abort()


            s.Close()
            ' The aborted worker never reaches its own EndUpdate calls, so painting is resumed
            ' here.
            lstKeys.EndUpdate()
            lstDetached.EndUpdate()

            lstKeys.Items.Clear()
            lstDetached.Items.Clear()
            lstDetached.Refresh()
            lstKeys.Refresh()

            ' Restores the same controls as the end of sbRunGenerate, but re-enables Edit and
            ' Export directly and resets the Pause caption. varSaveKeys is left as it was.
            grbKeyType.Enabled = True
            grbCharacterType.Enabled = True
            grbDelimiters.Enabled = True

            grbKeyLength.Enabled = True
            chkCopyClipBoard.Enabled = True

            FileToolStripMenuItem.Enabled = True
            EditToolStripMenuItem.Enabled = True
            ExportToolStripMenuItem.Enabled = True
            ToolStrip1.Enabled = True
            pnlStatus.Visible = False
            btnClear.Enabled = True
            btnGenerate.Enabled = True
            btnPause.Enabled = False
            btnPause.Text = MSG_Pause
            btnStop.Enabled = False


            GC.Collect()
            GC.WaitForPendingFinalizers()

        End If

    End Sub

    ''' <summary>
    ''' Shows the waiting panel and pumps messages so it paints. It then empties the clipboard and
    ''' copies the whole list.
    ''' </summary>
    Private Sub CopyAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAllToolStripMenuItem.Click
        If lstKeys.Items.Count <= 0 Then
            MsgBox(MSG_Pleasegeneratekeys, MsgBoxStyle.Information, MSG)

        Else
            Dim doEve As Integer

            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingcopied
            For doEve = 0 To 50
                Application.DoEvents()

            Next

            Clipboard.Clear()

            CopyListBoxToClipboard()

            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Selects every key by assigning each index in turn, which only builds up a selection when the
    ''' list allows multiple selection.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If lstKeys.Items.Count <= 0 Then
            MsgBox(MSG_Pleasegeneratekeys, MsgBoxStyle.Information, MSG)

        Else

            Dim i As Integer
            Dim doEve As Integer

            Dim intTopItemIndex As Integer
            Dim intBottomItemIndex As Integer

            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Pleasewaitwhilekeysarebeingselected
            For doEve = 0 To 50
                Application.DoEvents()

            Next

            lstKeys.BeginUpdate()
            ' Records the item at the top-left corner so the scroll position can be restored after
            ' the selection loop scrolls to the last item.
            intTopItemIndex = lstKeys.IndexFromPoint(0, 0)
            intBottomItemIndex = lstKeys.SelectedIndex

            For i = 0 To lstKeys.Items.Count - 1

                lstKeys.SelectedIndex = i

            Next

            lstKeys.TopIndex = intTopItemIndex
            ' Deselects and reselects item 0 before painting resumes.
            lstKeys.SetSelected(0, False)
            lstKeys.SetSelected(0, True)
            lstKeys.EndUpdate()

            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Checking the box with keys present copies them all. Unchecking it, or checking it on an
    ''' empty list, empties the clipboard.
    ''' </summary>
    Private Sub chkCopyClipBoard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCopyClipBoard.CheckedChanged
        If lstKeys.Items.Count > 0 And chkCopyClipBoard.Checked = True Then
            CopyListBoxToClipboard()

        Else
            Clipboard.Clear()
        End If


    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. It switches the form to a compact, sizable window
    ''' that shows only the detached list and the operation panel. The checkbox itself is hidden,
    ''' and Close replaces Exit.
    ''' </summary>
    Private Sub chkDetachWindow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDetachWindow.CheckedChanged
        If chkDetachWindow.Checked = True Then


            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

            If pnlDetached.Visible = True Then
                pnlDetached.Visible = False
                Application.DoEvents()
                pnlDetached.Visible = True
            End If

            btnClose.Visible = True
            btnExit.Visible = False

            pnlDetached.Show()

            varFirstTime = False

            mnuDKG.Hide()
            ToolStrip1.Hide()
            grbCharacterType.Hide()
            grbDelimiters.Hide()
            grbDelimiterSpacing.Hide()
            grbKeyLength.Hide()
            grbKeys.Hide()
            grbKeyType.Hide()
            chkDetachWindow.Hide()

            ' The drag panel shows only while the detached list is empty.
            If lstDetached.Items.Count <= 0 Then
                pnlDrag.Visible = True
            Else

                pnlDrag.Visible = False

            End If

            ' The size is set first, then the resize handler runs and the operation panel is
            ' pinned at (-1,557) for the compact layout.
            Me.Size = New Size(344, 653)

            frmQuavotoKeyGenerator_Resize(sender, e)
            pnlOperation.Location = New Point(-1, 557)
            pnlDetached.ResumeLayout()
            pnlOperation.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Both branches store the flag and then rerun the key-length handler, so whatever that handler
    ''' derives sees the new value.
    ''' </summary>
    Private Sub chkAllowDuplicate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowDuplicate.CheckedChanged
        If chkAllowDuplicate.Checked = True Then
            varAllowDuplicate = True
            cmbKeyLength_SelectedIndexChanged(sender, e)


        Else
            varAllowDuplicate = False
            cmbKeyLength_SelectedIndexChanged(sender, e)

        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmabout.ShowDialog()

    End Sub

    Private Sub AddLicenseKeyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddLicenseKeyToolStripMenuItem.Click

        frmLicenceKey.ShowDialog()
    End Sub


    ''' <summary>
    ''' On Error Resume Next means a failing conversion below is skipped without a message.
    ''' </summary>
    Private Sub txtNumberOfKeys_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumberOfKeys.KeyUp

        On Error Resume Next

        ' Accepts an optional leading plus, digits and thousands separators, e.g. "+12" or
        ' "100,000". An empty box also matches.
        Dim oRegularExpression As Match = Regex.Match(txtNumberOfKeys.Text, "^[+]?[\d,]*$")
        If Not oRegularExpression.Success Then
            MessageBox.Show(MSG_Youhaveenteredanalphabeticcharacter & vbCrLf & MSG_Pleaseenternumericsonly,
                                MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtNumberOfKeys.Clear()
            Exit Sub
        End If

        ' lblMaxKeys holds the current maximum count. If the label is not numeric, or the typed
        ' text (such as "" or "+") does not convert, that assignment is skipped and ykey stays 0,
        ' so nothing is cleared.
        Dim xkey As Integer = CInt(lblMaxKeys.Text)
        Dim ykey As Integer = CInt(txtNumberOfKeys.Text)

        ' With a maximum of 5000, typing 6000 shows the warning and empties the box.
        If ykey > xkey Then

            MessageBox.Show(MSG_Youhaveexceededthemaximum & vbCrLf & MSG_numberofkeysallowed & "." & vbCrLf,
                            MSG)
            txtNumberOfKeys.Clear()

        End If



    End Sub

    ''' <summary>
    ''' Routes the menu command through the Exit button's handler so both share one exit path.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        btnExit_Click(sender, e)


    End Sub

    ''' <summary>
    ''' The dialog result is ignored; an empty file name is treated as a cancel. After a successful
    ''' save, varSaveKeys is cleared so the next Generate will not prompt.
    ''' </summary>
    Private Sub SaveFileAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileAsToolStripMenuItem.Click
        If lstKeys.Items.Count <= 0 Then

            MsgBox(MSG_Pleasegeneratekeys, MsgBoxStyle.Critical, MSG)
            Exit Sub
        End If
        Try


            Dim sfd As SaveFileDialog
            Dim strFileName As String
            Dim doEve As Integer
            Dim doEve1 As Integer
            sfd = New SaveFileDialog

            sfd.Filter = "Text files (*.txt)|*.txt"
            sfd.Title = "Save As..."
            sfd.InitialDirectory = defaultDirectory
            sfd.ShowDialog()

            strFileName = sfd.FileName

            If strFileName.Length = 0 Then  'save as was cancelled

                Exit Sub
            End If
            For doEve = 0 To 50
                Application.DoEvents()

            Next
            pnlCopy.BringToFront()
            pnlCopy.Visible = True
            pnlCopy.Location = New Point(3, 150)
            lblKeysAreSaving.Text = MSG_Keysarebeingsavedtotextfile
            For doEve1 = 0 To 50
                Application.DoEvents()

            Next
            sbListviewToFile(lstKeys, strFileName)

            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False
            varSaveKeys = False
        Catch ex As Exception
            pnlCopy.Location = New Point(628, 272)
            pnlCopy.Visible = False
            MsgBox(MSG_OperationCancelled, MsgBoxStyle.Critical, MSG)

        End Try


    End Sub

    ''' <summary>
    ''' Always writes to the fixed Settings\DefaultSettings.qkgs path under defaultDirectory, with
    ''' no dialog. sbShowSelectedOption reads back whatever file varSaveSettings names.
    ''' </summary>
    Private Sub SaveJobAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveJobAsToolStripMenuItem.Click
        varSaveSettings = defaultDirectory + "\Settings\DefaultSettings.qkgs"
        If sbSaveSelectedOption() Then MsgBox(MSG_Settingsaresaved, MsgBoxStyle.Information, MSG)

    End Sub

    ''' <summary>
    ''' Only with keys present. After the dialog closes, varSaveKeys is set whatever the dialog did,
    ''' which arms the save prompt on the next Generate.
    ''' </summary>
    Private Sub CodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodeToolStripMenuItem.Click
        If lstKeys.Items.Count > 0 Then

            frmExportInCode.ShowDialog()
            varSaveKeys = True
        Else
            MsgBox(MSG_Pleasegeneratekeysbeforeexporting, MsgBoxStyle.Information, MSG)
        End If
    End Sub

    Private Sub DatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseToolStripMenuItem.Click
        If lstKeys.Items.Count > 0 Then
            frmExportInDatabase.ShowDialog()
            varSaveKeys = True
        Else
            MsgBox(MSG_Pleasegeneratekeysbeforeexporting, MsgBoxStyle.Information, MSG)

        End If
    End Sub

    ''' <summary>
    ''' Turns off printing, copying, export, editing, save-as, opening, and the detach and clipboard
    ''' options together.
    ''' </summary>
    Private Sub sbDisableFeaturesForTrail()
        PrintToolStripMenuItem.Enabled = False
        CopyToolStripMenuItem.Enabled = False
        ExportToolStripMenuItem.Enabled = False
        EditToolStripMenuItem.Enabled = False
        PrintPrieveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        OpenDecryptFileToolStripMenuItem.Enabled = False
        chkDetachWindow.Enabled = False
        chkCopyClipBoard.Enabled = False
        OpenToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Writes one line per setting. Checked radio buttons give lines like "rdo_rdoNumeric", combos
    ''' give "cmb_cmbKeyLength_2", the count gives "txt_txtNumberOfKeys_100", and checked boxes give
    ''' "chk_chkCopyClipBoard". Returns False after showing a message if any step throws.
    ''' </summary>
    Private Function sbSaveSelectedOption() As Boolean
        Try
            ' FileMode.Create replaces any existing settings file completely.
            Dim s As New FileStream(varSaveSettings, FileMode.Create, FileAccess.Write)
            Dim sw As New StreamWriter(s)
            Dim rdo As New RadioButton
            ' Only the direct children of each group box are scanned for a checked radio button.
            For Each c As Control In grbKeyType.Controls
                If TypeOf c Is RadioButton Then
                    rdo = c
                    If rdo.Checked = True Then
                        sw.WriteLine("rdo_" + c.Name)
                    End If
                End If


            Next
            For Each c As Control In grbCharacterType.Controls
                If TypeOf c Is RadioButton Then
                    rdo = c
                    If rdo.Checked = True Then
                        sw.WriteLine("rdo_" + c.Name)
                    End If
                End If


            Next

            For Each c As Control In grbDelimiters.Controls
                If TypeOf c Is RadioButton Then
                    rdo = c
                    If rdo.Checked = True Then
                        sw.WriteLine("rdo_" + c.Name)
                    End If
                End If

            Next
            ' A combo with no selection writes its index as -1.
            sw.WriteLine("cmb_" + "cmbKeyLength_" + cmbKeyLength.SelectedIndex.ToString)

            sw.WriteLine("cmb_" + "cmbDelimiterSpacing_" + cmbDelimiterSpacing.SelectedIndex.ToString)
            ' A checkbox is written only when checked. A missing line means unchecked, which the
            ' reader relies on.
            If chkCopyClipBoard.Checked = True Then
                sw.WriteLine("chk_" + "chkCopyClipBoard")
            End If
            sw.WriteLine("txt_" + "txtNumberOfKeys_" + txtNumberOfKeys.Text.Trim)
            If chkAllowDuplicate.Checked = True Then
                sw.WriteLine("chk_" + "chkAllowDuplicate")
            End If
            sw.Close()
        Catch ex As Exception
            MsgBox(MSG_OperationCancelled, MsgBoxStyle.Critical, MSG)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Does nothing if the file named by varSaveSettings does not exist. A first pass over the
    ''' whole text clears either checkbox whose line is absent. A second pass, line by line, applies
    ''' each saved value.
    ''' </summary>
    Private Sub sbShowSelectedOption()
        Dim strCtrlName As String = ""
        Dim strRootFile As String = varSaveSettings

        Dim strData As String = String.Empty
        If File.Exists(strRootFile) Then
            Dim s As New FileStream(strRootFile, FileMode.Open, FileAccess.Read)

            Dim sr As New StreamReader(s)
            strData = sr.ReadToEnd

            If strData.Contains("chk_" + "chkCopyClipBoard") = False Then
                chkCopyClipBoard.Checked = False
            End If
            If strData.Contains("chk_" + "chkAllowDuplicate") = False Then
                chkAllowDuplicate.Checked = False
            End If
            sr.Close()
            ' The file is reopened for the line-by-line pass.
            s = New FileStream(strRootFile, FileMode.Open, FileAccess.Read)

            sr = New StreamReader(s)
            sr.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim strArr() As String

            Dim objRad As New RadioButton
            Dim objChk As New CheckBox
            Dim objCombo As New ComboBox
            Dim objTxtBox As New TextBox

            Dim objControlft() As Control

            Do While sr.Peek > -1
                ' Two fields mean a radio button or checkbox line, three mean a combo or text
                ' line. For example "cmb_cmbKeyLength_2" splits into "cmb", "cmbKeyLength" and
                ' "2". Lines with any other field count are skipped.
                strArr = sr.ReadLine.Split(CChar("_"))

                If strArr.Length = 2 Then

                    If strArr(0) = "rdo" Then
                        objRad = New RadioButton
                        strCtrlName = strArr(1)
                        ' The search covers nested controls, and only the first match is used,
                        ' provided it has the expected type.
                        objControlft = Me.Controls.Find(strCtrlName, True)
                        If objControlft.Length > 0 Then
                            If TypeOf (objControlft(0)) Is RadioButton Then
                                ' Restoring the numeric option disables the character-type group,
                                ' matching a condition in the save prompt of sbRunGenerate.
                                If objControlft(0).Name = "rdoNumeric" Then
                                    grbCharacterType.Enabled = False
                                End If
                                objRad = CType(objControlft(0), RadioButton)
                                objRad.Checked = True
                            End If

                        End If

                    End If
                    If strArr(0) = "chk" Then
                        objChk = New CheckBox
                        strCtrlName = strArr(1)
                        objControlft = Me.Controls.Find(strCtrlName, True)
                        If objControlft.Length > 0 Then
                            If TypeOf (objControlft(0)) Is CheckBox Then
                                objChk = CType(objControlft(0), CheckBox)
                                objChk.Checked = True

                            End If

                        End If

                    End If

                End If

                If strArr.Length = 3 Then

                    If strArr(0) = "cmb" Then
                        objCombo = New ComboBox
                        strCtrlName = strArr(1)
                        objControlft = Me.Controls.Find(strCtrlName, True)

                        If objControlft.Length > 0 Then
                            If TypeOf (objControlft(0)) Is ComboBox Then
                                objCombo = CType(objControlft(0), ComboBox)
                                ' varIsDelimiterSpacing is raised before this combo's index is
                                ' set. It stays raised until the loop ends, where it is reset
                                ' below.
                                If objCombo.Name = "cmbDelimiterSpacing" Then
                                    varIsDelimiterSpacing = True

                                End If
                                ' A saved -1 clears the selection. Non-numeric text makes
                                ' Convert.ToInt32 throw, which nothing here catches.
                                objCombo.SelectedIndex = Convert.ToInt32(strArr(2))
                            End If

                        End If

                    End If

                    If strArr(0) = "txt" Then
                        objTxtBox = New TextBox
                        strCtrlName = strArr(1)
                        objControlft = Me.Controls.Find(strCtrlName, True)

                        If objControlft.Length > 0 Then
                            If TypeOf (objControlft(0)) Is TextBox Then
                                objTxtBox = CType(objControlft(0), TextBox)
                                objTxtBox.Text = strArr(2)
                            End If

                        End If

                    End If


                End If


            Loop

            varIsDelimiterSpacing = False
            sr.Close()


        End If


    End Sub

    ''' <summary>
    ''' Only with keys present. It sets eOperation to "Encrypt", hides the file-selection panel and
    ''' opens the encryption form without blocking this one.
    ''' </summary>
    Private Sub EncryptedFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptedFileToolStripMenuItem.Click
        If lstKeys.Items.Count > 0 Then
            eOperation = "Encrypt"

            frmEncrypt.pnlSelectFile.Visible = False
            frmEncrypt.Text = edEncryption
            frmEncrypt.Show()


            Exit Sub
        Else
            MsgBox(MSG_Pleasegeneratekeysbeforeexporting, MsgBoxStyle.Information, MSG)


            Exit Sub
        End If


    End Sub

End Class
