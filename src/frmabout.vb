''' <summary>
''' Shows an about dialog whose title, labels and OK caption are replaced on load with strings from
''' the enumerator en, matched by keys prefixed "Abt". Each link label starts the process named by
''' its trimmed text, then closes the form.
''' </summary>
Public Class frmabout

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()

    End Sub

    Private Sub llbSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbSupport.LinkClicked
        ' Trimming drops stray spaces from the label text before Process.Start launches it.
        Process.Start(Trim(llbSupport.Text))
        Me.Close()

    End Sub

    Private Sub llbPurchase_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbPurchase.LinkClicked
        Process.Start(Trim(llbPurchase.Text))
        Me.Close()

    End Sub

    Private Sub frmabout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Change the Language of Strings  
        Dim sForm As String = "Abt"

        ' Reset rewinds en to its start, because an earlier full pass would otherwise make
        ' MoveNext return False at once.
        en.Reset()
        While en.MoveNext()
            ' For example, "AbtLabel1" sets Label1 and the bare key "Abt" sets the title. Keys
            ' that match nothing are ignored, and a repeated key's later value wins.
            If en.Key = (sForm & "Label1") Then
                Label1.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "Label2") Then
                Label2.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "Label4") Then
                Label4.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "Label5") Then
                Label5.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "Label6") Then
                Label6.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "Label7") Then
                Label7.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "btnOk") Then
                btnOk.Text = en.Value.ToString
            ElseIf en.Key = sForm Then
                Me.Text = en.Value.ToString
            End If
        End While

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbQuariDex.LinkClicked
        Process.Start(Trim(llbQuariDex.Text))
        Me.Close()

    End Sub

End Class
