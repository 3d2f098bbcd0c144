' Stand-in for the Windows shell's Shell.Application, with only what smPinner calls. It keeps a
' Start menu of its own (a list of pinned files under the user's application data folder).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Shell32

    <ProgId("Shell.Application")>
    Public Class Shell
        Public Function [Namespace](ByVal folder As Object) As Folder
            If Not Directory.Exists(CStr(folder)) Then Return Nothing
            Return New Folder(CStr(folder))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function ParseName(ByVal name As String) As FolderItem
            Dim file As String = Path.Combine(_path, name.TrimStart("\"c, "/"c))
            If Not IO.File.Exists(file) Then Return Nothing
            Return New FolderItem(Path.GetFullPath(file))
        End Function
    End Class

    Public Class FolderItem
        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        ''' <summary>
        ''' The real FolderItem.Verbs returns every context-menu verb of the item; this stub gives
        ''' exactly one, pin or unpin, chosen by an exact, case-sensitive match of the path in its
        ''' own list.
        ''' </summary>
        Public Function Verbs() As List(Of FolderItemVerb)
            Dim list As New List(Of FolderItemVerb)
            If StartMenu.Contains(_path) Then
                list.Add(New FolderItemVerb("Unpin from Start Men&u", _path, False))
            Else
                list.Add(New FolderItemVerb("P&in to Start menu", _path, True))
            End If
            Return list
        End Function
    End Class

    Public Class FolderItemVerb
        Private ReadOnly _path As String
        Private ReadOnly _pin As Boolean

        Public Sub New(ByVal name As String, ByVal path As String, ByVal pin As Boolean)
            Me.Name = name
            _path = path
            _pin = pin
        End Sub

        Public ReadOnly Property Name As String

        Public Sub DoIt()
            Dim items As List(Of String) = StartMenu.Items()
            If _pin Then items.Add(_path) Else items.Remove(_path)
            Directory.CreateDirectory(Path.GetDirectoryName(StartMenu.FileName))
            File.WriteAllLines(StartMenu.FileName, items)
        End Sub
    End Class

    Friend Module StartMenu
        Public ReadOnly FileName As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Start Menu", "pinned.txt")

        Public Function Items() As List(Of String)
            If Not File.Exists(FileName) Then Return New List(Of String)
            Return New List(Of String)(File.ReadAllLines(FileName))
        End Function

        Public Function Contains(ByVal path As String) As Boolean
            Return Items().Contains(path)
        End Function
    End Module

End Namespace
