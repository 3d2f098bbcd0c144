Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' J11 Print Preview and J12 Print. They need no printer: the runs on a real printer (cups-pdf)
''' are made by hand, as the README says.
''' </summary>
Public Class PrintTests

    ' Points this process's CUPS client at no server, so the machine's printers are out of sight.
    <DllImport("libcups")>
    Private Shared Sub cupsSetServer(ByVal server As String)
    End Sub

    Private Shared Sub HidePrinters(ByVal hide As Boolean)
        Try
            cupsSetServer(If(hide, "/nonexistent/cups.sock", Nothing))
        Catch ex As DllNotFoundException
            ' Without the CUPS library Mono has no printer at all.
        End Try
    End Sub

    Private Shared Function Keys(ByVal count As Integer) As frmQuavotoKeyGenerator
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        frm.lstKeys.Items.Clear()
        For i = 1 To count
            frm.lstKeys.Items.Add("KEY" & i.ToString("000"))
        Next
        Return frm
    End Function

    <Fact>
    Public Sub PrintPreviewPutsAtMost35KeysOnAPage()
        Dim frm As frmQuavotoKeyGenerator = Keys(80)
        Dim cntr As FieldInfo = GetType(frmQuavotoKeyGenerator).GetField("cntr", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim done As New List(Of Integer)

        ' The preview's own document draws its pages here on a bitmap, as it would for a printer.
        Answering(Sub(f)
                      If TypeOf f Is PrintPreviewDialog AndAlso done.Count = 0 Then
                          Dim doc As PrintDocument = DirectCast(f, PrintPreviewDialog).Document
                          Using bmp As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(bmp)
                              Dim e As PrintPageEventArgs
                              Do
                                  e = New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                                  GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(doc, New Object() {e})
                                  done.Add(CInt(cntr.GetValue(frm)))
                              Loop While e.HasMorePages AndAlso done.Count < 10
                          End Using
                      End If
                      f.Close()
                  End Sub, Sub() frm.PrintPrieveToolStripMenuItem.PerformClick())

        ' Keys done after each page; the last page rewinds the count for the next run.
        Assert.Equal(New Integer() {35, 70, 0}, done.ToArray())
    End Sub

    <Fact>
    Public Sub PrintFromTheMenuAndTheToolbarWithoutAPrinterSaysPrinterNotFound()
        Dim frm As frmQuavotoKeyGenerator = Keys(3)
        HidePrinters(True)
        Try
            Assert.Equal(New String() {"Printer not found", "Printer not found"},
                         Messages(DialogResult.OK, Sub()
                                                       frm.PrintToolStripMenuItem.PerformClick()
                                                       frm.PrintToolStripButton.PerformClick()
                                                   End Sub).ToArray())
        Finally
            HidePrinters(False)
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewAndPrintOfAnEmptyListAskForKeys()
        Dim frm As frmQuavotoKeyGenerator = Keys(0)

        Assert.Equal(New String() {"Please generate keys", "Please generate keys", "Please generate keys"},
                     Messages(DialogResult.OK, Sub()
                                                   frm.PrintPrieveToolStripMenuItem.PerformClick()
                                                   frm.PrintToolStripMenuItem.PerformClick()
                                                   frm.PrintToolStripButton.PerformClick()
                                               End Sub).ToArray())
    End Sub

End Class
