Imports System.IO, System.Threading, System.Xml, System.Security.Cryptography, System.Text, System.Globalization, System.Drawing.Printing, Microsoft.Office.Interop
Imports QlmLicenseLib

Partial Public Class frmQuavotoKeyGenerator
    Inherits System.Windows.Forms.Form

#Region "Application Registration Methods/Routines"
    Private Sub smPinnerError(ByVal errmsg As String)
        MessageBox.Show(errmsg)
    End Sub

    ''' <summary>
    ''' Returns whatever frmLicenceKey.ShowDialog gives back, and the startup code compares that
    ''' result against DialogResult.Cancel.
    ''' </summary>
    Private Function DisplayLicenseForm(ByVal objLicense As LicenseValidator)
        Return frmLicenceKey.ShowDialog()
    End Function

    '--------------------------------------------------------------------
    ' Enable or disable program features based on user's license
    '--------------------------------------------------------------------
    Protected Sub EnableFeature()
        ' Integer flag that becomes 1 as soon as any of the five feature checks below passes. It
        ' stays 0 only when every check fails.
        Dim blnLicenseIsValid As Integer = 0

        ' Enable or disable create password feature based on whether user purchased this feature
        If objLicense.QlmLicense.IsFeatureEnabledEx(0, 1) Then
            btnGenerate.Enabled = True
            blnLicenseIsValid = 1
        Else
            btnGenerate.Enabled = False
            OpenDecryptFileToolStripMenuItem.Enabled = False
        End If

        ' Enable or disable edit feature based on whether user purchased this feature
        If objLicense.QlmLicense.IsFeatureEnabledEx(0, 2) Then
            blnLicenseIsValid = 1
            EditToolStripMenuItem.Enabled = True
            CopyToolStripButton.Enabled = True
            DeleteToolStripButton1.Enabled = True
            UndoToolStripButton.Enabled = True
            cmsListBox.Enabled = True
            cmsListBox1.Enabled = True

        Else
            EditToolStripMenuItem.Enabled = False
            CopyToolStripButton.Enabled = False
            DeleteToolStripButton1.Enabled = False
            UndoToolStripButton.Enabled = False
            cmsListBox.Enabled = False
            cmsListBox1.Enabled = False
            OpenDecryptFileToolStripMenuItem.Enabled = False

        End If

        ' Enable or disable save as feature based on whether user purchased this feature
        If objLicense.QlmLicense.IsFeatureEnabledEx(0, 4) Then
            blnLicenseIsValid = 1
            ExportToolStripMenuItem.Enabled = True
            ' OpenDecryptFileToolStripMenuItem is also switched off by the first two checks. Only
            ' this check and the block at the end turn it back on, so it ends up enabled whenever
            ' value 4 passes. For example, with 1 failing and 4 passing, it ends up enabled.
            OpenDecryptFileToolStripMenuItem.Enabled = True

        Else

            OpenDecryptFileToolStripMenuItem.Enabled = False
            ExportToolStripMenuItem.Enabled = False
        End If

        ' Enable or disable saving file feature based on whether user purchased this feature
        If objLicense.QlmLicense.IsFeatureEnabledEx(0, 8) Then
            blnLicenseIsValid = 1

            SaveFileAsToolStripMenuItem.Enabled = True
            SaveToolStripButton.Enabled = True
        Else
            SaveFileAsToolStripMenuItem.Enabled = False
            SaveToolStripButton.Enabled = False
        End If

        ' Enable or disable print feature based on whether user purchased this feature
        If objLicense.QlmLicense.IsFeatureEnabledEx(0, 16) Then
            blnLicenseIsValid = 1
            PrintToolStripMenuItem.Enabled = True
            PrintPrieveToolStripMenuItem.Enabled = True
            PrintToolStripButton.Enabled = True
        Else
            PrintToolStripMenuItem.Enabled = False
            PrintPrieveToolStripMenuItem.Enabled = False
            PrintToolStripButton.Enabled = False
        End If
        ' Handle user with trial license
        If blnLicenseIsValid <> 1 Then
            ' When all five checks fail, every control above is enabled instead of disabled.
            btnGenerate.Enabled = True
            OpenDecryptFileToolStripMenuItem.Enabled = True
            EditToolStripMenuItem.Enabled = True
            CopyToolStripButton.Enabled = True
            DeleteToolStripButton1.Enabled = True
            UndoToolStripButton.Enabled = True
            cmsListBox.Enabled = True
            cmsListBox1.Enabled = True
            ExportToolStripMenuItem.Enabled = True
            SaveFileAsToolStripMenuItem.Enabled = True
            SaveToolStripButton.Enabled = True
            PrintToolStripMenuItem.Enabled = True
            PrintPrieveToolStripMenuItem.Enabled = True
            PrintToolStripButton.Enabled = True
        End If
    End Sub


#End Region

    Private Sub frmQuavotoKeyGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This routine gets executed when the form loads.
        Dim sAppName As String = String.Empty

        ' Display the "Registration" form
        Dim isTrialExpired As Boolean = False

        ' Or evaluates both sides, so isTrialExpired is read after the validation call has run.
        ' Either a failed validation or an expired trial brings up the licence dialog.
        If objLicense.ValidateLicenseAtStartup(System.Environment.MachineName, isTrialExpired, sAppName) = False Or isTrialExpired = True Then
            ' Only Cancel ends the program. Any other dialog result falls through to
            ' EnableFeature.
            If DisplayLicenseForm(objLicense) = DialogResult.Cancel Then
                System.Environment.Exit(0)
                Return
            End If
        End If

        ' Display features that are enabled based on the user's level of license authorization
        EnableFeature()

        ' These shared fields receive references to the same controls, not copies, so changes made
        ' through them appear on the form.
        tempLst = lstKeys
        tempLstDth = lstDetached
        tempChkCB = chkCopyClipBoard
        tempPnl = pnlCopy
        tempLbl = lblKeysAreSaving

        table.Columns.Add("UK", GetType(String))
        ' The True argument makes column 0 the primary key. Adding a duplicate string to table
        ' therefore raises a ConstraintException.
        table.Constraints.Add("PUK", table.Columns(0), True)

        ' This is the per-user application data folder. The Settings subfolder used for
        ' lastSettings.qkgs lives beneath it.
        defaultDirectory = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        'get application local file

        sbCreateAppFileFolder()

        _smPinner = New smPinner(appDataPath, "\Quick Key Generator.exe")
        _smPinner.Pin()

        'Home settings

        th = New Thread(New ThreadStart(AddressOf sbRunGenerate))

        ' sbGetCultureName runs before fnGetCulture. A False result shows the error and the bare
        ' End stops the process.
        sbGetCultureName()
        If fnGetCulture() = False Then
            MsgBox("Application Error, Please reinstall the application", vbCritical, sAppName)
            End
        End If

        pnlDetached.Hide()

        ' varFirstTime = True makes the Resize handler skip its detached-mode logic, so the size
        ' set just below is not clamped.
        varFirstTime = True
        pnlDetached.Location = New Point(1, 0)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' With this check off, controls can be touched from threads other than the UI thread, such
        ' as th, without the cross-thread exception.
        CheckForIllegalCrossThreadCalls = False
        Me.Size = New System.Drawing.Size(343, 653)

        If My.Computer.FileSystem.FileExists(appDataPath & "\edK.qkg") = False Then
            Try
                ' CreateNew plus an empty Using block leaves a zero-byte file. If the file cannot
                ' be created, the message is shown and loading continues.
                Using fs As New FileStream(appDataPath & "\edK.qkg", FileMode.CreateNew, FileAccess.ReadWrite)
                End Using
            Catch ex As Exception
                MsgBox(MSG_OperationCancelled)
            End Try
        End If

        ' Index 5 selects the sixth entry of cmbKeyLength as the starting key length.
        cmbKeyLength.SelectedIndex = 5

        ' sbShowSelectedOption reads its settings from the path in varSaveSettings, so the path is
        ' assigned first.
        varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
        sbShowSelectedOption()

        varMainFormActivatedOnce = True

        ' The undo controls start disabled even when EnableFeature has just enabled
        ' UndoToolStripButton.
        UndoToolStripButton.Enabled = False
        UndoToolStripMenuItem.Enabled = False
        cmsUndo.Enabled = False
        ToolStripMenuItem20.Enabled = False

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim _name As String

        ' And does not short-circuit, so all three conditions are evaluated. The save prompt
        ' appears only when every one of them is true.
        If varSaveKeys = True And lstKeys.Items.Count > 0 And ExportToolStripMenuItem.Enabled = True Then
            dlgResult = MsgBox(MSG_Wouldyouliketosavegeneratedkeys & "?", vbYesNoCancel, MSG)

            If dlgResult = MsgBoxResult.No Then
                varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
                sbSaveSelectedOption()
            ElseIf dlgResult = MsgBoxResult.Cancel Then
                Exit Sub
            Else
                ' Choosing Yes opens this dialog. If the dialog is dismissed, the empty name check
                ' below leaves the form open and the worker untouched.
                Dim dlgSaveKeyFile As New SaveFileDialog
                dlgSaveKeyFile.Filter = "Text files (*.txt)|*.txt"
                dlgSaveKeyFile.Title = "Save As..."

                dlgSaveKeyFile.InitialDirectory = defaultDirectory
                dlgSaveKeyFile.ShowDialog()

                _name = dlgSaveKeyFile.FileName

                If _name.Length = 0 Then
                    Exit Sub
                End If

                sbListviewToFile(lstKeys, _name)

                ' The Yes branch saves settings here and again right after the If block, so
                ' lastSettings.qkgs is written twice.
                varSaveKeys = True

                varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
                sbSaveSelectedOption()
            End If

            varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
            sbSaveSelectedOption()
        Else
            varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
            sbSaveSelectedOption()
        End If
        ' Only now that the program ends is the worker stopped: Cancel leaves it running.
        If th.IsAlive = True Then

            If th.ThreadState = ThreadState.Suspended Then
                th.Resume()
            End If
            th.Abort()
        End If
        End
    End Sub

    ''' <summary>
    ''' Only direct children of grb are visited. Each RadioButton found is disabled and also resets
    ''' varDelimiter, while non-radio controls keep their state.
    ''' </summary>
    Private Sub sbDisableCharTypes(ByVal grb As GroupBox)
        Dim c As Control

        For Each c In grb.Controls
            If TypeOf (c) Is RadioButton Then
                c.Enabled = False
                varDelimiter = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Re-enables the RadioButtons directly inside grb and leaves varDelimiter unchanged.
    ''' </summary>
    Private Sub sbEnableCharTypes(ByVal grb As GroupBox)
        Dim c As Control

        For Each c In grb.Controls
            If TypeOf (c) Is RadioButton Then
                c.Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' On entering the key-type group, the character-type buttons are switched back on unless
    ''' Numeric is selected.
    ''' </summary>
    Private Sub grpKeyType_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grbKeyType.Enter
        If rdoNumeric.Checked = False Then
            sbEnableCharTypes(grbCharacterType)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' On leaving the group with Numeric selected, the character-type buttons are switched off.
    ''' This matches the check done after loading settings.
    ''' </summary>
    Private Sub grpKeyType_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grbKeyType.Leave
        If rdoNumeric.Checked = True Then
            sbDisableCharTypes(grbCharacterType)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to the Enter event despite its name, so it also runs when focus
    ''' arrives by keyboard.
    ''' </summary>
    Private Sub rdoNumeric_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoNumeric.Enter
        sbDisableCharTypes(grbCharacterType)
    End Sub

    ''' <summary>
    ''' Wired to GotFocus. Selecting the alphabetic option restores the character-type buttons that
    ''' Numeric disabled.
    ''' </summary>
    Private Sub rdoAlbhabetic_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoAlbhabetic.GotFocus
        sbEnableCharTypes(grbCharacterType)
    End Sub
End Class
