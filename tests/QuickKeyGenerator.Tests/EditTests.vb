Imports System.Drawing

''' <summary>
''' Tests the main form's edit commands (cut, copy, paste, delete, undo, copy-all and select-all)
''' when they are started from menu items, toolbar buttons and context menus, and checks the list
''' contents and the clipboard after each one. Fill loads a list box with the six fixed keys and
''' selects the given indices. Items joins a list's items into one comma string, so one assertion
''' can compare the whole list. Choose raises a context-menu item through its owner's OnItemClicked.
''' The edit test undoes each change before the next step, so every step starts from the full K0–K5
''' list. The detach test runs the same commands through the detached window's numbered menu items
''' on lstDetached, then checks how the window docks back.
''' </summary>
Public Class EditTests
    ''' <summary>
    ''' The six keys are distinct, so every index the tests select (0 to 5) is valid, and each
    ''' removed or appended key can be recognised in the joined result.
    ''' </summary>
    Private Shared ReadOnly Keys() As String = {"K0", "K1", "K2", "K3", "K4", "K5"}

    ' A mouse click on a context-menu item raises the menu's ItemClicked through OnItemClicked.
    Private Shared Sub Choose(ByVal item As ToolStripItem)
        Invoke(item.Owner, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
    End Sub

    ''' <summary>
    ''' The list is cleared first, so it holds exactly Keys whatever earlier tests left on the
    ''' shared form; selected are indices into Keys, so Fill(lst, 1, 3) selects K1 and K3; the same
    ''' list is returned so the call can be used inline.
    ''' </summary>
    Private Shared Function Fill(ByVal lst As ListBox, ParamArray selected() As Integer) As ListBox
        lst.Items.Clear()
        lst.Items.AddRange(Keys)
        For Each i In selected : lst.SetSelected(i, True) : Next
        Return lst
    End Function

    Private Shared Function Items(ByVal lst As ListBox) As String
        ' Each item is cast to String, so this helper expects a list that holds only strings.
        Return String.Join(",", lst.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub EditMenuToolbarAndRightClickMenuOnTheMainList()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        ' With K1 and K3 selected, cut must leave K0,K2,K4,K5 and put exactly those two keys on
        ' the clipboard.
        Dim lst As ListBox = Fill(frm.lstKeys, 1, 3)

        frm.CutToolStripMenuItem.PerformClick()
        Assert.Equal("K0,K2,K4,K5", Items(lst))
        ' Splitting on both CR and LF with empty entries removed makes the check independent of
        ' the line ending and of any trailing newline.
        Assert.Equal({"K1", "K3"}, Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        Assert.True(frm.UndoToolStripButton.Enabled)
        frm.UndoToolStripButton.PerformClick()
        Assert.Equal(String.Join(",", Keys), Items(lst))

        ' Copying indices 0 and 2 and pasting through the context menu appends K0 and K2 after the
        ' six keys, so paste adds at the end, not at the selection.
        lst.ClearSelected() : lst.SetSelected(0, True) : lst.SetSelected(2, True)
        frm.CopyToolStripMenuItem.PerformClick()
        Choose(frm.cmsPaste)
        Assert.Equal("K0,K1,K2,K3,K4,K5,K0,K2", Items(lst))
        frm.UndoToolStripMenuItem.PerformClick()
        Assert.Equal(String.Join(",", Keys), Items(lst))

        ' Deleting indices 2 and 5 removes K2 and K5; the context-menu undo must then restore the
        ' original order.
        lst.ClearSelected() : lst.SetSelected(2, True) : lst.SetSelected(5, True)
        frm.DeleteToolStripButton1.PerformClick()
        Assert.Equal("K0,K1,K3,K4", Items(lst))
        Choose(frm.cmsUndo)
        Assert.Equal(String.Join(",", Keys), Items(lst))

        ' The shared strClipboard is preset to the text copy-all is expected to produce: every key
        ' followed by CRLF, the last one included.
        strClipboard = String.Join(vbCrLf, Keys) & vbCrLf
        frm.CopyAllToolStripMenuItem.PerformClick()
        Assert.Equal(strClipboard, Clipboard.GetText())
        Choose(frm.cmsSelectAll)
        Assert.Equal(Keys.Length, lst.SelectedIndices.Count)

        ' On an empty list: the message, or nothing.
        lst.Items.Clear()
        ' On an empty list, Copy all, Select all and the Copy toolbar button each show the
        ' generate-keys message exactly once.
        For Each item As ToolStripItem In {frm.CopyAllToolStripMenuItem, frm.SelectAllToolStripMenuItem, frm.CopyToolStripButton}
            Assert.Equal({MSG_Pleasegeneratekeys}, Messages(DialogResult.OK, AddressOf item.PerformClick))
        Next
        ' The Cut, Copy and Delete menu items show no message on an empty list, and the
        ' context-menu items checked next behave the same way.
        For Each item As ToolStripItem In {frm.CutToolStripMenuItem, frm.CopyToolStripMenuItem, frm.DeleteToolStripMenuItem}
            Assert.Empty(Messages(DialogResult.OK, AddressOf item.PerformClick))
        Next
        For Each item As ToolStripItem In {frm.cmsCut, frm.cmsCopyAll, frm.cmsSelectAll}
            Assert.Empty(Messages(DialogResult.OK, Sub() Choose(item)))
        Next
        ' None of these commands on an empty list may add items.
        Assert.Equal(0, lst.Items.Count)
    End Sub

    <Fact>
    Public Sub DetachShowsTheCompactWindowWithItsOwnMenuAndDocksOnClose()
        Dim frm As frmQuavotoKeyGenerator = MainForm()
        ' lstDetached is loaded here, not lstKeys, because the detached window's menu acts on it.
        Dim lst As ListBox = Fill(frm.lstDetached, 1, 3)
        frm.chkDetachWindow.Checked = True
        Assert.True(frm.pnlDetached.Visible)
        Assert.False(frm.grbKeyType.Visible)
        ' Detaching fixes the width at 343 and sets a minimum height of 0.
        Assert.Equal(New Size(343, 0), frm.MinimumSize)
        Assert.Equal(343, frm.MaximumSize.Width)

        ' The effects asserted below show what each item does: 21 cuts K1 and K3, 20 undoes, 22
        ' then 24 copies and pastes K0 at the end, 25 deletes indices 1 and 4, and 26 selects all
        ' six.
        Choose(frm.ToolStripMenuItem21)
        Assert.Equal("K0,K2,K4,K5", Items(lst))
        Choose(frm.ToolStripMenuItem20)
        Assert.Equal(String.Join(",", Keys), Items(lst))
        lst.ClearSelected() : lst.SetSelected(0, True)
        Choose(frm.ToolStripMenuItem22)
        Choose(frm.ToolStripMenuItem24)
        Assert.Equal("K0,K1,K2,K3,K4,K5,K0", Items(lst))
        Choose(frm.ToolStripMenuItem20)
        lst.ClearSelected() : lst.SetSelected(1, True) : lst.SetSelected(4, True)
        Choose(frm.ToolStripMenuItem25)
        Assert.Equal("K0,K2,K3,K5", Items(lst))
        Choose(frm.ToolStripMenuItem20)
        Choose(frm.ToolStripMenuItem26)
        Assert.Equal(String.Join(",", Keys), Items(lst))
        Assert.Equal(Keys.Length, lst.SelectedIndices.Count)

        ' A requested height of 50 ends as 108, so the detached window stays at or above that
        ' height even though MinimumSize.Height is 0.
        frm.Size = New Size(343, 50)
        Assert.Equal(108, frm.Height)

        ' btnClose docks the window back: the panel is hidden, the key-type group and main menu
        ' are shown, the check box is cleared and the size returns to 343 by 653.
        frm.btnClose.PerformClick()
        Assert.False(frm.pnlDetached.Visible)
        Assert.True(frm.grbKeyType.Visible AndAlso frm.mnuDKG.Visible AndAlso Not frm.chkDetachWindow.Checked)
        Assert.Equal(New Size(343, 653), frm.Size)

        frm.chkDetachWindow.Checked = True
        Assert.True(frm.pnlDetached.Visible)
        ' Close while detached does not close the form; the form stays visible and docks back,
        ' with the delimiter and key groups shown again.
        frm.Close()
        Assert.True(frm.Visible)
        Assert.False(frm.pnlDetached.Visible)
        Assert.True(frm.grbDelimiters.Visible AndAlso frm.grbKeys.Visible)
    End Sub
End Class
