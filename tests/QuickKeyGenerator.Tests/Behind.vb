Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests begin behind the licence: the licence can never pass, so the main form is made and set up
''' the way its Load handler does after its licence part. Also answers the dialogs a job shows.
''' </summary>
Public Module Behind
    Private _form As frmQuavotoKeyGenerator

    Public Function MainForm() As frmQuavotoKeyGenerator
        If _form IsNot Nothing Then Return _form
        sysRootPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        Dim frm As frmQuavotoKeyGenerator = Global.QuickKeyGenerator.My.MyProject.Forms.frmQuavotoKeyGenerator
        ' Load opens with the licence check, which always refuses and ends the program.
        Dim load As MethodInfo = GetType(frmQuavotoKeyGenerator).GetMethod("frmQuavotoKeyGenerator_Load", BindingFlags.NonPublic Or BindingFlags.Instance)
        GetType(Form).GetEvent("Load").RemoveEventHandler(frm, [Delegate].CreateDelegate(GetType(EventHandler), frm, load))

        ' What Load does after its licence part.
        Invoke(frm, "EnableFeature")
        tempLst = frm.lstKeys
        tempLstDth = frm.lstDetached
        tempChkCB = frm.chkCopyClipBoard
        tempPnl = frm.pnlCopy
        tempLbl = frm.lblKeysAreSaving
        table.Columns.Add("UK", GetType(String))
        table.Constraints.Add("PUK", table.Columns(0), True)
        defaultDirectory = appDataPath
        sbCreateAppFileFolder()
        Dim pinner As New smPinner(appDataPath, "\Quick Key Generator.exe")
        pinner.Pin()
        th = New Thread(New ThreadStart(AddressOf frm.sbRunGenerate))
        sbGetCultureName()
        If fnGetCulture() = False Then Throw New InvalidOperationException("Application Error, Please reinstall the application")
        frm.pnlDetached.Hide()
        varFirstTime = True
        frm.pnlDetached.Location = New Point(1, 0)
        frm.FormBorderStyle = FormBorderStyle.FixedSingle
        Control.CheckForIllegalCrossThreadCalls = False
        frm.Size = New Size(343, 653)
        If Not File.Exists(appDataPath & "\edK.qkg") Then File.Create(appDataPath & "\edK.qkg").Close()
        frm.cmbKeyLength.SelectedIndex = 5
        varSaveSettings = defaultDirectory & "\Settings\lastSettings.qkgs"
        Invoke(frm, "sbShowSelectedOption")
        varMainFormActivatedOnce = True
        frm.UndoToolStripButton.Enabled = False
        frm.UndoToolStripMenuItem.Enabled = False
        frm.cmsUndo.Enabled = False
        frm.ToolStripMenuItem20.Enabled = False

        frm.Show()
        Application.DoEvents()
        _form = frm
        Return frm
    End Function

    ''' <summary>Calls one of the form's own non-public routines.</summary>
    Public Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Runs action; each modal dialog it opens is passed to handle, which must close it.</summary>
    Public Sub Answering(ByVal handle As Action(Of Form), ByVal action As Action)
        Using t As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible Then handle(f)
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ''' <summary>Runs action, answers every message box it shows, and returns their texts.</summary>
    Public Function Messages(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Answering(Sub(f)
                      If f.GetType().Name = "MessageBoxForm" Then
                          seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                          f.DialogResult = answer
                      End If
                  End Sub, action)
        Return seen
    End Function

    ''' <summary>Answers Mono's file dialog (a modal DialogForm): sFile typed in its name box and its
    ''' OK button pressed, or Cancel for an empty name. Other forms are left alone.</summary>
    Public Sub FileDialog(ByVal f As Form, ByVal sFile As String)
        If f.GetType().Name <> "DialogForm" Then Exit Sub
        If String.IsNullOrEmpty(sFile) Then
            f.DialogResult = DialogResult.Cancel
        Else
            f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
            CType(f.AcceptButton, Button).PerformClick()
        End If
    End Sub

    Public Function Keys(ByVal lst As ListBox) As String()
        Return lst.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    ''' <summary>Lets the window paint and the generator thread finish.</summary>
    Public Sub WaitForGenerate()
        WaitFor(th)
    End Sub

    ''' <summary>Lets the window paint while t runs.</summary>
    Public Sub WaitFor(ByVal t As Thread)
        While t IsNot Nothing AndAlso t.IsAlive
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Application.DoEvents()
    End Sub
End Module
