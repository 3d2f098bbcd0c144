<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportInCode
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
        Me.grbLanguageType = New System.Windows.Forms.GroupBox
        Me.rdoCSharp = New System.Windows.Forms.RadioButton
        Me.rdoVb = New System.Windows.Forms.RadioButton
        Me.rdoJava = New System.Windows.Forms.RadioButton
        Me.rdoPhp = New System.Windows.Forms.RadioButton
        Me.grbFormatType = New System.Windows.Forms.GroupBox
        Me.rdoArray = New System.Windows.Forms.RadioButton
        Me.rdoArrayList = New System.Windows.Forms.RadioButton
        Me.rdoSortedList = New System.Windows.Forms.RadioButton
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.grbLanguageType.SuspendLayout()
        Me.grbFormatType.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbLanguageType
        '
        Me.grbLanguageType.Controls.Add(Me.rdoCSharp)
        Me.grbLanguageType.Controls.Add(Me.rdoVb)
        Me.grbLanguageType.Controls.Add(Me.rdoJava)
        Me.grbLanguageType.Controls.Add(Me.rdoPhp)
        Me.grbLanguageType.Location = New System.Drawing.Point(12, 12)
        Me.grbLanguageType.Name = "grbLanguageType"
        Me.grbLanguageType.Size = New System.Drawing.Size(150, 120)
        Me.grbLanguageType.TabIndex = 0
        Me.grbLanguageType.TabStop = False
        Me.grbLanguageType.Text = "Language Type"
        '
        'rdoCSharp
        '
        Me.rdoCSharp.AutoSize = True
        Me.rdoCSharp.Checked = True
        Me.rdoCSharp.Location = New System.Drawing.Point(15, 20)
        Me.rdoCSharp.Name = "rdoCSharp"
        Me.rdoCSharp.Size = New System.Drawing.Size(39, 17)
        Me.rdoCSharp.TabIndex = 0
        Me.rdoCSharp.TabStop = True
        Me.rdoCSharp.Text = "C#"
        Me.rdoCSharp.UseVisualStyleBackColor = True
        '
        'rdoVb
        '
        Me.rdoVb.AutoSize = True
        Me.rdoVb.Location = New System.Drawing.Point(15, 44)
        Me.rdoVb.Name = "rdoVb"
        Me.rdoVb.Size = New System.Drawing.Size(39, 17)
        Me.rdoVb.TabIndex = 1
        Me.rdoVb.Text = "VB"
        Me.rdoVb.UseVisualStyleBackColor = True
        '
        'rdoJava
        '
        Me.rdoJava.AutoSize = True
        Me.rdoJava.Location = New System.Drawing.Point(15, 68)
        Me.rdoJava.Name = "rdoJava"
        Me.rdoJava.Size = New System.Drawing.Size(48, 17)
        Me.rdoJava.TabIndex = 2
        Me.rdoJava.Text = "Java"
        Me.rdoJava.UseVisualStyleBackColor = True
        '
        'rdoPhp
        '
        Me.rdoPhp.AutoSize = True
        Me.rdoPhp.Location = New System.Drawing.Point(15, 92)
        Me.rdoPhp.Name = "rdoPhp"
        Me.rdoPhp.Size = New System.Drawing.Size(47, 17)
        Me.rdoPhp.TabIndex = 3
        Me.rdoPhp.Text = "PHP"
        Me.rdoPhp.UseVisualStyleBackColor = True
        '
        'grbFormatType
        '
        Me.grbFormatType.Controls.Add(Me.rdoArray)
        Me.grbFormatType.Controls.Add(Me.rdoArrayList)
        Me.grbFormatType.Controls.Add(Me.rdoSortedList)
        Me.grbFormatType.Location = New System.Drawing.Point(172, 12)
        Me.grbFormatType.Name = "grbFormatType"
        Me.grbFormatType.Size = New System.Drawing.Size(150, 120)
        Me.grbFormatType.TabIndex = 1
        Me.grbFormatType.TabStop = False
        Me.grbFormatType.Text = "Format Type"
        '
        'rdoArray
        '
        Me.rdoArray.AutoSize = True
        Me.rdoArray.Checked = True
        Me.rdoArray.Location = New System.Drawing.Point(15, 20)
        Me.rdoArray.Name = "rdoArray"
        Me.rdoArray.Size = New System.Drawing.Size(49, 17)
        Me.rdoArray.TabIndex = 0
        Me.rdoArray.TabStop = True
        Me.rdoArray.Text = "Array"
        Me.rdoArray.UseVisualStyleBackColor = True
        '
        'rdoArrayList
        '
        Me.rdoArrayList.AutoSize = True
        Me.rdoArrayList.Location = New System.Drawing.Point(15, 44)
        Me.rdoArrayList.Name = "rdoArrayList"
        Me.rdoArrayList.Size = New System.Drawing.Size(71, 17)
        Me.rdoArrayList.TabIndex = 1
        Me.rdoArrayList.Text = "Array List"
        Me.rdoArrayList.UseVisualStyleBackColor = True
        '
        'rdoSortedList
        '
        Me.rdoSortedList.AutoSize = True
        Me.rdoSortedList.Location = New System.Drawing.Point(15, 68)
        Me.rdoSortedList.Name = "rdoSortedList"
        Me.rdoSortedList.Size = New System.Drawing.Size(78, 17)
        Me.rdoSortedList.TabIndex = 2
        Me.rdoSortedList.Text = "Sorted List"
        Me.rdoSortedList.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(87, 142)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 2
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(172, 142)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmExportInCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 177)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.grbFormatType)
        Me.Controls.Add(Me.grbLanguageType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportInCode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export in Code"
        Me.grbLanguageType.ResumeLayout(False)
        Me.grbLanguageType.PerformLayout()
        Me.grbFormatType.ResumeLayout(False)
        Me.grbFormatType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbLanguageType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoCSharp As System.Windows.Forms.RadioButton
    Friend WithEvents rdoVb As System.Windows.Forms.RadioButton
    Friend WithEvents rdoJava As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPhp As System.Windows.Forms.RadioButton
    Friend WithEvents grbFormatType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoArray As System.Windows.Forms.RadioButton
    Friend WithEvents rdoArrayList As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSortedList As System.Windows.Forms.RadioButton
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
