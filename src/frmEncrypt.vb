' Encrypts the current data into a .enc file or decrypts a chosen .enc file, depending on the
' shared eOperation value. Loading fills the file list from the MyEDS folder under appDataPath and
' sets captions from the shared enumerator en. The export button checks the name and key, then
' starts a worker thread whose method at once hands itself back to the form's thread through
' Invoke. That method shows a wait panel, closes the form and calls the shared encrypt or decrypt
' routine with the trimmed key.
Imports System.Threading
Imports System.IO
Imports System.Security.Cryptography

Public Class frmEncrypt
    ''' <summary>
    ''' Holds the trimmed key copied from txtKey just before the encrypt or decrypt call; it starts
    ''' empty.
    ''' </summary>
    Dim varKey As String = String.Empty

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If eOperation = "Encrypt" Then
            ' The name gets .enc appended later, so a name containing any dot, or one that is
            ' blank after trimming, is refused: "keys" becomes keys.enc, while "keys.txt" is
            ' rejected.
            If txtFileName.Text.Contains(".") = True Or txtFileName.Text.Trim.Length <= 0 Then
                MsgBox(MSG_InvalidFileName)
                Exit Sub
            End If

            ' The trimmed key is checked, the one the worker uses.
            If txtKey.Text.Trim.Length < 6 Or txtKey.Text.Trim.Length > 24 Then
                MsgBox(lblSFile.Text)
                Exit Sub
            End If

            thEncrypt = New Threading.Thread(AddressOf sbExport)
            thEncrypt.Priority = Threading.ThreadPriority.Highest
            thEncrypt.Priority = Threading.ThreadPriority.Highest
            ' SetApartmentState is only allowed before the thread starts, so it is set here ahead
            ' of Start.
            thEncrypt.SetApartmentState(Threading.ApartmentState.STA)

            tempLbl.Text = MSG_Pleasewait
            ' Pumping the message loop 51 times lets the wait text paint before the worker starts.
            For ctr As Integer = 0 To 50
                Application.DoEvents()
            Next

            thEncrypt.Start()
        Else
            If cmbFile.Text = "" Or cmbFile.Text.Trim.Length <= 0 Then
                MsgBox(MSG_InvalidFileName)
                Exit Sub
            End If

            ' Decryption applies the same 6 to 24 character rule to the trimmed key, but shows a
            ' different label's text as its message.
            If txtKey.Text.Trim.Length < 6 Or txtKey.Text.Trim.Length > 24 Then
                MsgBox(lblDecryption.Text.Trim)
                Exit Sub
            End If

            thDecrypt = New Threading.Thread(AddressOf sbImport)
            thDecrypt.Priority = Threading.ThreadPriority.Highest
            thDecrypt.Priority = Threading.ThreadPriority.Highest
            thDecrypt.SetApartmentState(Threading.ApartmentState.STA)

            tempLbl.Text = MSG_Pleasewait
            For ctr As Integer = 0 To 50
                Application.DoEvents()
            Next

            thDecrypt.Start()
        End If
    End Sub

    Private Sub frmEncrypt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CheckForIllegalCrossThreadCalls = False

        Try
            cmbFile.Items.Clear()
            Dim myAllFolders() As String

            ' Directory.GetFiles throws if the folder is missing; the Catch then shows the
            ' cancellation message and closes the form.
            myAllFolders = Directory.GetFiles(appDataPath & "\MyEDS\")

            For Each myAllFolder As String In myAllFolders
                ' The last segment after splitting on either slash is the bare file name; any name
                ' containing .enc anywhere in it is listed.
                Dim vArrfldr() As String = myAllFolder.Split("\"c, "/"c)
                Dim vLen As Integer = vArrfldr.Length
                Dim vFldr As String = vArrfldr(vLen - 1)
                If vFldr.Contains(".enc") = True Then
                    cmbFile.Items.Add(vFldr)
                End If
            Next

            Dim varModName As String = "ed"
            ' The enumerator is shared, so it is reset before each walk; only a key made of "ed"
            ' plus a control name changes that control's text.
            en.Reset()

            While en.MoveNext

                If en.Key = varModName & "btnClose" Then
                    btnClose.Text = en.Value.ToString
                ElseIf en.Key = varModName & "btnExport" Then
                    btnExport.Text = en.Value.ToString
                ElseIf en.Key = varModName & "lblDecryption" Then
                    lblDecryption.Text = en.Value.ToString
                ElseIf en.Key = varModName & "lblEFile" Then
                    lblEFile.Text = en.Value.ToString
                ElseIf en.Key = varModName & "lblSelect" Then
                    lblSelect.Text = en.Value.ToString
                ElseIf en.Key = varModName & "lblSFile" Then
                    lblSFile.Text = en.Value.ToString
                End If

            End While

        Catch ex As Exception
            MsgBox(MSG_OperationCancelled, MsgBoxStyle.Critical, MSG)
            Me.Close()
        End Try
    End Sub
    Private Sub sbExport()
        ' The controls are read and changed on the thread they belong to; the worker waits.
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf sbExport)) : Exit Sub
        GC.Collect()
        GC.WaitForPendingFinalizers()

        ' Builds appDataPath\MyEDS\<name>.enc, so the name "keys" gives ...\MyEDS\keys.enc.
        Dim varPath As String = appDataPath & "\MyEDS\" & txtFileName.Text.Trim & ".enc"

        tempPnl.BringToFront()
        tempPnl.Visible = True
        tempPnl.Location = New Point(3, 150)
        ' The key is captured before the form closes and the text boxes are cleared below.
        varKey = txtKey.Text.Trim

        Me.Close()

        Application.DoEvents()
        Application.DoEvents()

        ' Because of the Invoke above, this runs on the form's thread, and the worker stays
        ' blocked in Invoke until it returns.
        sbEncryptedListviewToCSV(varPath, False, varKey)

        tempPnl.Location = New Point(628, 272)
        tempPnl.Visible = False

        frmQuavotoKeyGenerator.btnClear.Enabled = True
        txtFileName.Clear()
        txtKey.Clear()
        cmbFile.Text = ""
        varSaveKeys = True
        MsgBox(MSG_Exported)
        Me.Close()

        thEncrypt.Abort()
    End Sub
    Public Sub sbImport()
        If InvokeRequired Then Invoke(New MethodInvoker(AddressOf sbImport)) : Exit Sub
        ' The combo text is already a full file name with its extension, so nothing is appended.
        Dim varPath As String = appDataPath & "\MyEDS\" & cmbFile.Text.Trim
        tempPnl.BringToFront()
        tempPnl.Visible = True
        tempPnl.Location = New Point(3, 150)
        varKey = txtKey.Text.Trim

        Me.Close()

        Application.DoEvents()
        Application.DoEvents()

        ' Decrypts with the trimmed key; unlike export, no message box follows and the thread is
        ' not aborted here.
        sbDecryptedFileDataToListview(varPath, False, varKey)

        tempPnl.Location = New Point(628, 272)
        tempPnl.Visible = False

        frmQuavotoKeyGenerator.btnClear.Enabled = True
        txtFileName.Clear()
        txtKey.Clear()
        cmbFile.Text = ""
        varSaveKeys = True
        frmQuavotoKeyGenerator.btnClear.Enabled = True
        Me.Close()
    End Sub
End Class
