''' <summary>
''' Empty class body; this code adds no members or event handlers here.
''' </summary>
Public Class frmCopyMessage

End Class
