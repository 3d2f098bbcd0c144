Imports System.IO

''' <summary>
''' Dialog that writes the keys of frmQuavotoKeyGenerator.lstKeys as an SQL script: one CREATE TABLE
''' statement, then one INSERT per key. The database radio group sets the identifier quoting and the
''' text column type.
''' </summary>
Public Class frmExportInDatabase

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any exception raised while writing the script is reported only as the cancelled message.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim sfd As New SaveFileDialog

        sfd.Filter = "SQL files (*.sql)|*.sql"
        sfd.InitialDirectory = defaultDirectory

        ' A cancelled dialog writes nothing.
        If sfd.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Try
            sbExportDatabase(sfd.FileName)
            MsgBox(MSG_Exported, MsgBoxStyle.Information, MSG)
        Catch ex As Exception
            MsgBox(MSG_OperationCancelled, MsgBoxStyle.Critical, MSG)
        End Try
    End Sub

    ''' <summary>
    ''' Writes to sFile an SQL script in the chosen database's dialect that creates the table
    ''' tblKeys (KeyId = position 1, 2, ..., KeyValue = key) and inserts every key of the main list.
    ''' </summary>
    Public Sub sbExportDatabase(ByVal sFile As String)
        Dim sb As New System.Text.StringBuilder
        Dim sInsert As String
        Dim sKey As String
        Dim i As Integer

        ' Oracle is the fallback branch: when none of the first three options is checked, the
        ' script uses plain identifiers and VARCHAR.
        If rdoAccess.Checked = True Then
            sb.AppendLine("CREATE TABLE [tblKeys] ([KeyId] INTEGER PRIMARY KEY, [KeyValue] TEXT(255));")
            sInsert = "INSERT INTO [tblKeys] ([KeyId], [KeyValue]) VALUES ({0}, '{1}');"
        ElseIf rdoMicrosoftSQLServer.Checked = True Then
            sb.AppendLine("CREATE TABLE [tblKeys] ([KeyId] INT PRIMARY KEY, [KeyValue] NVARCHAR(255));")
            ' The N prefix makes the literal Unicode, matching the NVARCHAR column.
            sInsert = "INSERT INTO [tblKeys] ([KeyId], [KeyValue]) VALUES ({0}, N'{1}');"
        ElseIf rdoMySql.Checked = True Then
            ' MySQL quotes identifiers with backticks, whereas Access and SQL Server use square
            ' brackets.
            sb.AppendLine("CREATE TABLE `tblKeys` (`KeyId` INT PRIMARY KEY, `KeyValue` VARCHAR(255));")
            sInsert = "INSERT INTO `tblKeys` (`KeyId`, `KeyValue`) VALUES ({0}, '{1}');"
        Else
            sb.AppendLine("CREATE TABLE tblKeys (KeyId INTEGER PRIMARY KEY, KeyValue VARCHAR(255));")
            sInsert = "INSERT INTO tblKeys (KeyId, KeyValue) VALUES ({0}, '{1}');"
        End If

        For i = 0 To frmQuavotoKeyGenerator.lstKeys.Items.Count - 1
            ' A script has no parameters: quotes are doubled, and MySQL also reads a backslash as
            ' an escape.
            sKey = frmQuavotoKeyGenerator.lstKeys.Items(i).ToString.Replace("'", "''")
            If rdoMySql.Checked = True Then
                sKey = sKey.Replace("\", "\\")
            End If
            ' KeyId is the 1-based list position. For example, a first key of O'Neil is written as
            ' VALUES (1, 'O''Neil'); and for MySQL a key a\b is written as 'a\\b'.
            sb.AppendLine(String.Format(sInsert, i + 1, sKey))
        Next

        ' Only the Oracle script ends with COMMIT. The other scripts stop after the last INSERT.
        If rdoOracle.Checked = True Then
            sb.AppendLine("COMMIT;")
        End If

        File.WriteAllText(sFile, sb.ToString)
    End Sub

    ''' <summary>
    ''' Uses the same shared enumerator walk as the code export dialog, but with the "exDB" prefix.
    ''' </summary>
    Private Sub frmExportInDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Change the Language of Strings
        Dim sForm As String = "exDB"

        en.Reset()
        While en.MoveNext()
            If en.Key = (sForm & "grbDatabase") Then
                grbDatabase.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoAccess") Then
                rdoAccess.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoMicrosoftSQLServer") Then
                rdoMicrosoftSQLServer.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoMySql") Then
                rdoMySql.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoOracle") Then
                rdoOracle.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "btnExport") Then
                btnExport.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "btnClose") Then
                btnClose.Text = en.Value.ToString
            ElseIf en.Key = sForm Then
                Me.Text = en.Value.ToString
            End If
        End While

    End Sub

End Class
