Imports QlmLicenseLib

''' <summary>
''' Modal dialog that accepts a licence key only when LicenseValidator accepts it. It reports OK or
''' Cancel to the caller through DialogResult.
''' </summary>
Public Class frmLicenceKey

    Private objLicense As New LicenseValidator

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Whitespace-only input is rejected before validation, and the trimmed text is what gets
        ' validated.
        If Trim(txtKey.Text) = "" Then
            MsgBox(MSG_Pleaseenterakey, MsgBoxStyle.Information, MSG)
        ElseIf objLicense.ValidateLicense(Trim(txtKey.Text)) Then
            ' Setting DialogResult before Close lets the ShowDialog caller read OK. A rejected key
            ' leaves the dialog open for another try.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox(MSG_Invalidkey, MsgBoxStyle.Critical, MSG)
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmLicenceKey_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Change the Language of Strings
        Dim sForm As String = "Lic"

        ' At start the dialog comes before the main form has read its language file.
        If en Is Nothing Then
            ' These two calls run in this order before en is used, and the en.Reset that follows
            ' relies on them having set it.
            sbGetCultureName()
            fnGetCulture()
        End If
        en.Reset()
        While en.MoveNext()
            If en.Key = (sForm & "Label1") Then
                Label1.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "OK_Button") Then
                OK_Button.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "Cancel_Button") Then
                Cancel_Button.Text = en.Value.ToString
            ElseIf en.Key = sForm Then
                Me.Text = en.Value.ToString
            End If
        End While
    End Sub

End Class
