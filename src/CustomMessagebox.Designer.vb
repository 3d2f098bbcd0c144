<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomMessagebox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Message = New System.Windows.Forms.Label
        Me.lnk_url = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lbl_Message
        '
        Me.lbl_Message.Location = New System.Drawing.Point(4, 9)
        Me.lbl_Message.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Message.Name = "lbl_Message"
        Me.lbl_Message.Size = New System.Drawing.Size(294, 68)
        Me.lbl_Message.TabIndex = 0
        Me.lbl_Message.Text = "Label1"
        '
        'lnk_url
        '
        Me.lnk_url.AutoSize = True
        Me.lnk_url.Location = New System.Drawing.Point(4, 63)
        Me.lnk_url.Name = "lnk_url"
        Me.lnk_url.Size = New System.Drawing.Size(65, 14)
        Me.lnk_url.TabIndex = 1
        Me.lnk_url.TabStop = True
        Me.lnk_url.Text = "click here"
        '
        'CustomMessagebox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 113)
        Me.Controls.Add(Me.lnk_url)
        Me.Controls.Add(Me.lbl_Message)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomMessagebox"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Key Generator 1.0"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    Friend WithEvents lnk_url As System.Windows.Forms.LinkLabel
End Class
