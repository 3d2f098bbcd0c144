Imports System.IO

''' <summary>
''' Dialog that turns every key in frmQuavotoKeyGenerator.lstKeys into source code. The language
''' radio group decides both the file filter and how each key is escaped as a literal, and the
''' format group decides whether the keys are written as an array, a list or a sorted list.
''' </summary>
Public Class frmExportInCode

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When C#, VB and Java are all unchecked, PHP is the language used. Any exception raised while
    ''' writing is reported only as the cancelled message.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim sfd As New SaveFileDialog

        If rdoCSharp.Checked = True Then
            sfd.Filter = "C# files (*.cs)|*.cs"
        ElseIf rdoVb.Checked = True Then
            sfd.Filter = "VB files (*.vb)|*.vb"
        ElseIf rdoJava.Checked = True Then
            sfd.Filter = "Java files (*.java)|*.java"
        Else
            sfd.Filter = "PHP files (*.php)|*.php"
        End If
        sfd.InitialDirectory = defaultDirectory

        ' A cancelled dialog writes nothing.
        If sfd.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Try
            ' sbExportCode reads the same radio buttons again, so the filter shown in the dialog
            ' and the code written to the file always agree on the language.
            sbExportCode(sfd.FileName)
            MsgBox(MSG_Exported, MsgBoxStyle.Information, MSG)
        Catch ex As Exception
            MsgBox(MSG_OperationCancelled, MsgBoxStyle.Critical, MSG)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the keys of the main list to sFile as a class (C#, VB, Java) or script (PHP) holding
    ''' them as an array, an array list, or a sorted list keyed by position (1, 2, ...).
    ''' </summary>
    Public Sub sbExportCode(ByVal sFile As String)
        Dim nl As String = vbCrLf
        Dim sHead As String
        Dim sItem As String
        ' The default separator is a bare line break, so the list and sorted-list forms put one
        ' statement per line. Only the array forms replace it with a comma.
        Dim sSep As String = nl
        Dim sTail As String
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer

        If rdoCSharp.Checked = True Then
            sHead = "using System.Collections;" & nl & nl & "public class Keys" & nl & "{" & nl
            If rdoArray.Checked = True Then
                sHead &= "    public static string[] arrKeys = new string[] {" & nl
                ' Each item is a composite format string: {0} receives the 1-based position and
                ' {1} the escaped literal. The array forms ignore {0}.
                sItem = "        {1}"
                sSep = "," & nl
                sTail = nl & "    };" & nl & "}" & nl
            Else
                ' Any format other than the array list falls through to SortedList.
                Dim sType As String = IIf(rdoArrayList.Checked, "ArrayList", "SortedList")
                sHead &= "    public static " & sType & " GetKeys()" & nl & "    {" & nl & "        " & sType & " keys = new " & sType & "();" & nl
                ' In the sorted form the position is the key, so the third key is written as
                ' keys.Add(3, "...");
                sItem = IIf(rdoArrayList.Checked, "        keys.Add({1});", "        keys.Add({0}, {1});")
                sTail = nl & "        return keys;" & nl & "    }" & nl & "}" & nl
            End If
        ElseIf rdoVb.Checked = True Then
            sHead = "Imports System.Collections" & nl & nl & "Public Class Keys" & nl
            If rdoArray.Checked = True Then
                sHead &= "    Public Shared arrKeys() As String = { _" & nl
                sItem = "        {1}"
                sSep = ", _" & nl
                ' This tail has no leading line break, so the closing brace follows the last item
                ' on the same line.
                sTail = "}" & nl & "End Class" & nl
            Else
                Dim sType As String = IIf(rdoArrayList.Checked, "ArrayList", "SortedList")
                sHead &= "    Public Shared Function GetKeys() As " & sType & nl & "        Dim keys As New " & sType & nl
                sItem = IIf(rdoArrayList.Checked, "        keys.Add({1})", "        keys.Add({0}, {1})")
                sTail = nl & "        Return keys" & nl & "    End Function" & nl & "End Class" & nl
            End If
        ElseIf rdoJava.Checked = True Then
            sHead = "import java.util.ArrayList;" & nl & "import java.util.TreeMap;" & nl & nl & "class Keys" & nl & "{" & nl
            If rdoArray.Checked = True Then
                sHead &= "    static String[] arrKeys = {" & nl
                sItem = "        {1}"
                sSep = "," & nl
                sTail = nl & "    };" & nl & "}" & nl
            Else
                ' TreeMap with Integer keys keeps the entries ordered by position, which is the
                ' role SortedList plays in the C# and VB output.
                Dim sType As String = IIf(rdoArrayList.Checked, "ArrayList<String>", "TreeMap<Integer, String>")
                sHead &= "    static " & sType & " getKeys()" & nl & "    {" & nl & "        " & sType & " keys = new " & sType & "();" & nl
                sItem = IIf(rdoArrayList.Checked, "        keys.add({1});", "        keys.put({0}, {1});")
                sTail = nl & "        return keys;" & nl & "    }" & nl & "}" & nl
            End If
        Else
            sHead = "<?php" & nl
            If rdoArray.Checked = True Then
                sHead &= "$arrKeys = array(" & nl
                sItem = "    {1}"
                sSep = "," & nl
                sTail = nl & ");" & nl
            ElseIf rdoArrayList.Checked = True Then
                sHead &= "$keys = new ArrayObject();" & nl
                sItem = "$keys->append({1});"
                sTail = nl
            Else
                sHead &= "$keys = array();" & nl
                sItem = "$keys[{0}] = {1};"
                ' ksort comes after all the assignments, so the array ends up ordered by its
                ' numeric position keys.
                sTail = nl & "ksort($keys);" & nl
            End If
        End If

        sb.Append(sHead)
        ' The separator is added before every item except the first, so no comma follows the last
        ' array entry. An empty list writes only the head and the tail.
        For i = 0 To frmQuavotoKeyGenerator.lstKeys.Items.Count - 1
            If i > 0 Then sb.Append(sSep)
            ' For example, index 2 holding the key AB-1 in the C# sorted form becomes "
            ' keys.Add(3, "AB-1");".
            sb.Append(String.Format(sItem, i + 1, fnCodeLiteral(frmQuavotoKeyGenerator.lstKeys.Items(i).ToString)))
        Next
        sb.Append(sTail)

        ' WriteAllText replaces any existing file. Exceptions are not caught here and go up to
        ' btnExport_Click.
        File.WriteAllText(sFile, sb.ToString)
    End Sub

    ' A key as a double-quoted string literal of the chosen language.
    Private Function fnCodeLiteral(ByVal sKey As String) As String
        If rdoVb.Checked = True Then
            ' In VB a quote inside a string is written twice, so He said "hi" becomes He said
            ' ""hi"".
            sKey = sKey.Replace("""", """""")
            ' VB also reads the curly and full-width double quotes as quotes, so they go in as ChrW.
            For Each iCode As Integer In New Integer() {&H201C, &H201D, &HFF02}
                ' The code point is written in decimal. For example, ab followed by U+201C and cd
                ' becomes "ab" & ChrW(8220) & "cd" once the outer quotes are added.
                sKey = sKey.Replace(ChrW(iCode), """ & ChrW(" & iCode & ") & """)
            Next
        ElseIf rdoPhp.Checked = True Then
            ' Backslashes are doubled first, so the backslashes added in front of quotes and
            ' dollar signs are not doubled again. The dollar sign is escaped because PHP expands
            ' variables inside double-quoted strings.
            sKey = sKey.Replace("\", "\\").Replace("""", "\""").Replace("$", "\$")
        Else
            ' C# and Java both escape with a backslash, so they share this branch.
            sKey = sKey.Replace("\", "\\").Replace("""", "\""")
        End If
        Return """" & sKey & """"
    End Function

    ''' <summary>
    ''' Keys are matched on the "exCode" prefix plus a control name, and the bare prefix sets the
    ''' window caption. Keys that match nothing are ignored, and controls with no matching key keep
    ''' their designer text.
    ''' </summary>
    Private Sub frmExportInCode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Change the Language of Strings
        Dim sForm As String = "exCode"

        ' Reset is needed because the other forms walk the same shared enumerator and leave it
        ' positioned at the end.
        en.Reset()
        While en.MoveNext()
            If en.Key = (sForm & "grbLanguageType") Then
                grbLanguageType.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoCSharp") Then
                rdoCSharp.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoVb") Then
                rdoVb.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoJava") Then
                rdoJava.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoPhp") Then
                rdoPhp.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "grbFormatType") Then
                grbFormatType.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoArray") Then
                rdoArray.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoArrayList") Then
                rdoArrayList.Text = en.Value.ToString
            ElseIf en.Key = (sForm & "rdoSortedList") Then
                rdoSortedList.Text = en.Value.ToString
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
