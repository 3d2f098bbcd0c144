' Stand-in for Microsoft.Office.Interop.Word, with only what the print handlers call. SaveAs
' writes the document's text to the file; PrintOut prints that text on the default printer.
Imports System.Drawing
Imports System.Drawing.Printing

Namespace Microsoft.Office.Interop.Word

    Public Class Application
        Public ReadOnly Property Documents As New Documents()

        ' No Word process runs behind the stand-in, so there is nothing to end.
        Public Sub Quit(Optional ByRef SaveChanges As Object = Nothing, Optional ByRef OriginalFormat As Object = Nothing, Optional ByRef RouteDocument As Object = Nothing)
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        ''' <summary>
        ''' Template, DocumentType and Visible are ignored here; the result is always a new, empty
        ''' document.
        ''' </summary>
        Public Function Add(Optional ByRef Template As Object = Nothing, Optional ByRef NewTemplate As Object = Nothing,
                            Optional ByRef DocumentType As Object = Nothing, Optional ByRef Visible As Object = Nothing) As Document
            Return New Document()
        End Function
    End Class

    Public Class Document
        Friend Text As String = String.Empty

        Public ReadOnly Property ActiveWindow As Window
            Get
                Return New Window(Me)
            End Get
        End Property

        ''' <summary>
        ''' A Start or End that is not a boxed Integer, such as a Long, falls back to 0 or the
        ''' text's end here, where Word would use its value.
        ''' </summary>
        Public Function Range(Optional ByRef Start As Object = Nothing, Optional ByRef [End] As Object = Nothing) As Range
            Return New Range(Me, If(TypeOf Start Is Integer, CInt(Start), 0), If(TypeOf [End] Is Integer, CInt([End]), Text.Length))
        End Function

        ''' <summary>
        ''' Only FileName is used: the text is written as plain text whatever FileFormat asks for,
        ''' unlike Word, which saves in the chosen format.
        ''' </summary>
        Public Sub SaveAs(Optional ByRef FileName As Object = Nothing, Optional ByRef FileFormat As Object = Nothing, Optional ByRef LockComments As Object = Nothing,
                          Optional ByRef Password As Object = Nothing, Optional ByRef AddToRecentFiles As Object = Nothing, Optional ByRef WritePassword As Object = Nothing,
                          Optional ByRef ReadOnlyRecommended As Object = Nothing, Optional ByRef EmbedTrueTypeFonts As Object = Nothing, Optional ByRef SaveNativePictureFormat As Object = Nothing,
                          Optional ByRef SaveFormsData As Object = Nothing, Optional ByRef SaveAsAOCELetter As Object = Nothing, Optional ByRef Encoding As Object = Nothing,
                          Optional ByRef InsertLineBreaks As Object = Nothing, Optional ByRef AllowSubstitutions As Object = Nothing, Optional ByRef LineEnding As Object = Nothing,
                          Optional ByRef AddBiDiMarks As Object = Nothing)
            System.IO.File.WriteAllText(CStr(FileName), Text)
        End Sub

        ''' <summary>
        ''' This does nothing and ignores SaveChanges, where Word would close the document and save
        ''' or discard it as asked.
        ''' </summary>
        Public Sub Close(Optional ByRef SaveChanges As Object = Nothing, Optional ByRef OriginalFormat As Object = Nothing, Optional ByRef RouteDocument As Object = Nothing)
        End Sub
    End Class

    ''' <summary>
    ''' The bounds stay fixed, so other ranges on the same document do not shift when text changes,
    ''' unlike Word's ranges.
    ''' </summary>
    Public Class Range
        Private ReadOnly _doc As Document
        Private ReadOnly _start As Integer
        Private _end As Integer

        Friend Sub New(ByVal doc As Document, ByVal start As Integer, ByVal [end] As Integer)
            _doc = doc
            _start = start
            _end = [end]
        End Sub

        Public Property Text As String
            Get
                Return _doc.Text.Substring(_start, _end - _start)
            End Get
            Set(ByVal value As String)
                _doc.Text = _doc.Text.Substring(0, _start) & value & _doc.Text.Substring(_end)
                _end = _start + If(value, "").Length
            End Set
        End Property
    End Class

    Public Class Window
        Private ReadOnly _doc As Document

        Friend Sub New(ByVal doc As Document)
            _doc = doc
        End Sub

        ''' <summary>
        ''' Every argument is ignored: for example, Copies always gives one copy and Range always
        ''' prints the whole text.
        ''' </summary>
        Public Sub PrintOut(Optional ByRef Background As Object = Nothing, Optional ByRef Append As Object = Nothing, Optional ByRef Range As Object = Nothing,
                            Optional ByRef OutputFileName As Object = Nothing, Optional ByRef From As Object = Nothing, Optional ByRef [To] As Object = Nothing,
                            Optional ByRef Item As Object = Nothing, Optional ByRef Copies As Object = Nothing, Optional ByRef Pages As Object = Nothing,
                            Optional ByRef PageType As Object = Nothing, Optional ByRef PrintToFile As Object = Nothing, Optional ByRef Collate As Object = Nothing,
                            Optional ByRef ActivePrinterMacGX As Object = Nothing, Optional ByRef ManualDuplexPrint As Object = Nothing, Optional ByRef PrintZoomColumn As Object = Nothing)
            Dim lines() As String = _doc.Text.Replace(vbCrLf, vbLf).Split(ChrW(10))
            Dim nextLine As Integer = 0
            Using font As New Font("Courier New", 10), doc As New PrintDocument()
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        ' Mono draws a printer's page in points, not in hundredths of an inch.
                        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
                        Dim y As Single = e.MarginBounds.Top
                        While nextLine < lines.Length AndAlso y + font.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                            e.Graphics.DrawString(lines(nextLine), font, Brushes.Black, e.MarginBounds.Left, y)
                            y += font.GetHeight(e.Graphics)
                            nextLine += 1
                        End While
                        e.HasMorePages = nextLine < lines.Length
                    End Sub
                doc.Print()
            End Using
        End Sub
    End Class

End Namespace
