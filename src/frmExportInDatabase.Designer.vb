<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportInDatabase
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
        Me.grbDatabase = New System.Windows.Forms.GroupBox
        Me.rdoAccess = New System.Windows.Forms.RadioButton
        Me.rdoMicrosoftSQLServer = New System.Windows.Forms.RadioButton
        Me.rdoMySql = New System.Windows.Forms.RadioButton
        Me.rdoOracle = New System.Windows.Forms.RadioButton
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.grbDatabase.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDatabase
        '
        Me.grbDatabase.Controls.Add(Me.rdoAccess)
        Me.grbDatabase.Controls.Add(Me.rdoMicrosoftSQLServer)
        Me.grbDatabase.Controls.Add(Me.rdoMySql)
        Me.grbDatabase.Controls.Add(Me.rdoOracle)
        Me.grbDatabase.Location = New System.Drawing.Point(12, 12)
        Me.grbDatabase.Name = "grbDatabase"
        Me.grbDatabase.Size = New System.Drawing.Size(230, 120)
        Me.grbDatabase.TabIndex = 0
        Me.grbDatabase.TabStop = False
        Me.grbDatabase.Text = "Database"
        '
        'rdoAccess
        '
        Me.rdoAccess.AutoSize = True
        Me.rdoAccess.Checked = True
        Me.rdoAccess.Location = New System.Drawing.Point(15, 20)
        Me.rdoAccess.Name = "rdoAccess"
        Me.rdoAccess.Size = New System.Drawing.Size(60, 17)
        Me.rdoAccess.TabIndex = 0
        Me.rdoAccess.TabStop = True
        Me.rdoAccess.Text = "Access"
        Me.rdoAccess.UseVisualStyleBackColor = True
        '
        'rdoMicrosoftSQLServer
        '
        Me.rdoMicrosoftSQLServer.AutoSize = True
        Me.rdoMicrosoftSQLServer.Location = New System.Drawing.Point(15, 44)
        Me.rdoMicrosoftSQLServer.Name = "rdoMicrosoftSQLServer"
        Me.rdoMicrosoftSQLServer.Size = New System.Drawing.Size(126, 17)
        Me.rdoMicrosoftSQLServer.TabIndex = 1
        Me.rdoMicrosoftSQLServer.Text = "Microsoft SQL Server"
        Me.rdoMicrosoftSQLServer.UseVisualStyleBackColor = True
        '
        'rdoMySql
        '
        Me.rdoMySql.AutoSize = True
        Me.rdoMySql.Location = New System.Drawing.Point(15, 68)
        Me.rdoMySql.Name = "rdoMySql"
        Me.rdoMySql.Size = New System.Drawing.Size(60, 17)
        Me.rdoMySql.TabIndex = 2
        Me.rdoMySql.Text = "MySQL"
        Me.rdoMySql.UseVisualStyleBackColor = True
        '
        'rdoOracle
        '
        Me.rdoOracle.AutoSize = True
        Me.rdoOracle.Location = New System.Drawing.Point(15, 92)
        Me.rdoOracle.Name = "rdoOracle"
        Me.rdoOracle.Size = New System.Drawing.Size(56, 17)
        Me.rdoOracle.TabIndex = 3
        Me.rdoOracle.Text = "Oracle"
        Me.rdoOracle.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(44, 142)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 1
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(135, 142)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmExportInDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 177)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.grbDatabase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportInDatabase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export in Database"
        Me.grbDatabase.ResumeLayout(False)
        Me.grbDatabase.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAccess As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMicrosoftSQLServer As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMySql As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOracle As System.Windows.Forms.RadioButton
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
