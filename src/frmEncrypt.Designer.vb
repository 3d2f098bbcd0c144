<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEncrypt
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
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.lblEFile = New System.Windows.Forms.Label
        Me.lblSFile = New System.Windows.Forms.Label
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnlSelectFile = New System.Windows.Forms.Panel
        Me.lblDecryption = New System.Windows.Forms.Label
        Me.cmbFile = New System.Windows.Forms.ComboBox
        Me.lblSelect = New System.Windows.Forms.Label
        Me.pnlSelectFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(60, 25)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(209, 20)
        Me.txtFileName.TabIndex = 0
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(60, 104)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(209, 20)
        Me.txtKey.TabIndex = 1
        '
        'lblEFile
        '
        Me.lblEFile.Location = New System.Drawing.Point(64, 6)
        Me.lblEFile.Name = "lblEFile"
        Me.lblEFile.Size = New System.Drawing.Size(205, 13)
        Me.lblEFile.TabIndex = 2
        Me.lblEFile.Text = "Enter file name without extension"
        Me.lblEFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSFile
        '
        Me.lblSFile.Location = New System.Drawing.Point(36, 54)
        Me.lblSFile.Name = "lblSFile"
        Me.lblSFile.Size = New System.Drawing.Size(268, 46)
        Me.lblSFile.TabIndex = 3
        Me.lblSFile.Text = "Enter any alpha-numeric Encryption Key between 6 and 24 characters long"
        Me.lblSFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(60, 130)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "OK"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(194, 130)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'pnlSelectFile
        '
        Me.pnlSelectFile.Controls.Add(Me.lblDecryption)
        Me.pnlSelectFile.Controls.Add(Me.cmbFile)
        Me.pnlSelectFile.Controls.Add(Me.lblSelect)
        Me.pnlSelectFile.Location = New System.Drawing.Point(25, 7)
        Me.pnlSelectFile.Name = "pnlSelectFile"
        Me.pnlSelectFile.Size = New System.Drawing.Size(286, 91)
        Me.pnlSelectFile.TabIndex = 6
        '
        'lblDecryption
        '
        Me.lblDecryption.AutoSize = True
        Me.lblDecryption.Location = New System.Drawing.Point(75, 59)
        Me.lblDecryption.Name = "lblDecryption"
        Me.lblDecryption.Size = New System.Drawing.Size(107, 13)
        Me.lblDecryption.TabIndex = 6
        Me.lblDecryption.Text = "Enter Decryption Key"
        '
        'cmbFile
        '
        Me.cmbFile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFile.FormattingEnabled = True
        Me.cmbFile.Location = New System.Drawing.Point(35, 17)
        Me.cmbFile.Name = "cmbFile"
        Me.cmbFile.Size = New System.Drawing.Size(209, 21)
        Me.cmbFile.Sorted = True
        Me.cmbFile.TabIndex = 5
        '
        'lblSelect
        '
        Me.lblSelect.AutoSize = True
        Me.lblSelect.Location = New System.Drawing.Point(103, 1)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(56, 13)
        Me.lblSelect.TabIndex = 4
        Me.lblSelect.Text = "Select File"
        '
        'frmEncrypt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 157)
        Me.Controls.Add(Me.pnlSelectFile)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.lblSFile)
        Me.Controls.Add(Me.lblEFile)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.txtFileName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEncrypt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encrypt"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSelectFile.ResumeLayout(False)
        Me.pnlSelectFile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents lblEFile As System.Windows.Forms.Label
    Friend WithEvents lblSFile As System.Windows.Forms.Label
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlSelectFile As System.Windows.Forms.Panel
    Friend WithEvents cmbFile As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblDecryption As System.Windows.Forms.Label
End Class
