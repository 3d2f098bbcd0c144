' Holds the shared state and helper routines behind the key generator form. It applies translated
' text from a .resx file to that form's controls and message fields, and builds a character pool
' from the chosen key type and letter case. It generates batches of random keys into two list
' boxes and a scratch file, and also encrypts and decrypts key lists to and from CSV. It
' implements cut, copy, paste, delete and undo for a main list and a detached list through small
' text files under AppFiles. The expected order is sbGetCharacterType, then sbGetAllKeyChar to
' fill allChars, then sbGetDelimiter, then one of the sbGetUniqueCode_ routines. Those routines
' share KeyCounter, table, fs, s, objReader and strClipboard, so two generation calls must not
' overlap.
Imports System.IO
Public Module modDKG
    ''' <summary>
    ''' Reopened with FileMode.Create by sbDelete and sbDeleteDetached on Undo.txt or
    ''' UndoDetached.txt, so each delete replaces the previous undo record; closing the writer sw
    ''' also closes this stream.
    ''' </summary>
    Dim fs1 As FileStream
    Dim fsUndo As FileStream
    Dim fsClipboard As FileStream
    Private undoWriter As StreamWriter
    Private undoReader As StreamReader
    Private cbWriter As StreamWriter
    Private cbReader As StreamReader
    Private sr As StreamReader
    ''' <summary>
    ''' Writer over fs1 used by the two delete routines. sbGetUniqueCode_UND and sbGetUniqueCode_UD
    ''' declare a local Stopwatch with the same name, which hides this field inside those two
    ''' methods.
    ''' </summary>
    Private sw As StreamWriter
    ''' <summary>
    ''' Number of lines the last sbCut, sbCopy or sbCopyAll wrote to fileCB.txt. sbPaste does not
    ''' change it, so after a paste it still equals the number of lines appended, and sbUndo's paste
    ''' branch removes that many items from the end of the list.
    ''' </summary>
    Public keysCnt As Integer
    ''' <summary>
    ''' Detached counterpart of keysCnt: set by the three detached cut or copy routines and used by
    ''' sbUndoDetached to remove the last pasted batch.
    ''' </summary>
    Public keysCntDetached As Integer
    ''' <summary>
    ''' GenerateUpperHalfKey loops while this is at least upperHalfKeyCounter and takes one off it
    ''' per accepted key, so the gap between the two counters sets how many keys that routine
    ''' produces.
    ''' </summary>
    Private mainKeyCounter As Integer = 0
    Private upperHalfKeyCounter As Integer = 0
    ''' <summary>
    ''' Shared countdown for the generation loops. A rejected duplicate adds one back, and
    ''' checkUnique does the same on a match, so the caller's next decrement cancels out and the
    ''' attempt is repeated instead of counted.
    ''' </summary>
    Private KeyCounter As Integer
    ''' <summary>
    ''' Characters per key drawn in GenerateUpperHalfKey, before delimiters are added. As a Byte it
    ''' ranges from 0 to 255; with 0 the inner loop does not run and every key is empty before
    ''' delimiting.
    ''' </summary>
    Private keyLengthForUpperHalf As Byte
    ''' <summary>
    ''' Off-screen list boxes that only GenerateUpperHalfKey fills; each accepted key is added to
    ''' both.
    ''' </summary>
    Private lstU As New ListBox()
    Private lstDU As New ListBox()
    ''' <summary>
    ''' Holds the keys of the current unique batch for duplicate checks. sbGetUniqueCode_UND and
    ''' sbGetUniqueCode_UD clear it at the start, and GenerateUpperHalfKey reads it too.
    ''' </summary>
    Public table As New DataTable
    'Program Path variables
    Public sysRootPath As String = Environment.GetEnvironmentVariable("systemroot")
    ''' <summary>
    ''' Base folder for myLang.qkg, testfile.txt and the AppFiles scratch files. The generation and
    ''' clipboard routines open files under appDataPath\AppFiles, so that folder has to exist before
    ''' any of them runs.
    ''' </summary>
    Public appDataPath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
    ''' <summary>
    ''' These message fields stay empty until sbApplyCulture copies in the resource entry whose key
    ''' has the same name, so a message shown before a culture is loaded has no text.
    ''' </summary>
    Public MSG_Generating As String = String.Empty
    Public MSG_keys As String = String.Empty
    Public MSG_uniquekeys As String = String.Empty
    Public MSG_Pleaseenterakey As String = String.Empty
    Public MSG_Pleasewait As String = String.Empty
    Public MSG_Wouldyouliketosavegeneratedkeys As String = String.Empty
    Public MSG_Pleaseenternumberofkeystogenerate As String = String.Empty
    Public MSG_Pause As String = String.Empty
    Public MSG_Resume As String = String.Empty
    Public MSG_Pleasegeneratekeys As String = String.Empty
    Public MSG_Pleasewaitwhilekeysarebeingcopied As String = String.Empty
    Public MSG_Copied As String = String.Empty
    Public MSG_Pleasewaitwhilekeysarebeingselected As String = String.Empty
    Public MSG_Youhaveexceededthemaximum As String = String.Empty
    Public MSG_numberofkeysallowed As String = String.Empty
    Public MSG_Youhaveenteredanalphabeticcharacter As String = String.Empty
    Public MSG_Pleaseenternumericsonly As String = String.Empty
    Public MSG_Settingsaresaved As String = String.Empty
    Public MSG_Pleasegeneratekeysbeforeexporting As String = String.Empty
    Public MSG_OperationCancelled As String = String.Empty
    Public MSG_Exported As String = String.Empty
    Public MSG_InvalidFileName As String = String.Empty
    Public MSG_Invalidkey As String = String.Empty
    Public MSG_Keysarebeingsavedtotextfile As String = String.Empty
    Public MSG_Printernotfound As String = String.Empty
    ''' <summary>
    ''' Caption for message boxes such as the one in sbCreateAppFileFolder. It is filled from the
    ''' "frmQuavoto" resource entry, which also sets the form title.
    ''' </summary>
    Public MSG As String = String.Empty

    'License program's variables
    Public isInitialized As Boolean = False


    'Variables specific to Key Generator
    Public varSaveSettings As String = String.Empty
    Public varSaveKeys As Boolean = False
    Public strMasterClipboard As String = String.Empty
    Public varCopy As Boolean = False
    Public varUndo As Boolean = False
    Public varDelete As Boolean = False
    Public varFirstTime As Boolean = True
    Public sz As Integer
    Public varAllowDuplicate As Boolean = False
    Public varIsDelimiterSpacing As Boolean = False
    Public varIsOpenDeactivate As Boolean = False
    ''' <summary>
    ''' Separator placed between key groups. sbGetDelimiter sets it, and PatternedInsert,
    ''' sbNewApplyDelimiter and sbApplyDelimiters read it; an empty value means no separator.
    ''' </summary>
    Public varDelimiter As String = String.Empty
    ''' <summary>
    ''' Group size for delimiters. PatternedInsert throws when it is zero or less, so a delimited
    ''' generation routine needs a positive value before it runs.
    ''' </summary>
    Public varDelimiterSpace As Integer
    ''' <summary>
    ''' Key type chosen by sbGetCharacterType: "Alpha", "AlphaNumeric" or "Numeric". Together with
    ''' varCharr it selects the pool in sbGetAllKeyChar.
    ''' </summary>
    Public varKey As String = String.Empty
    ''' <summary>
    ''' Letter case chosen by sbGetCharacterType: "Upper", "Lower" or "Combination", or "" for
    ''' numeric keys.
    ''' </summary>
    Public varCharr As String = String.Empty
    ''' <summary>
    ''' Character pool that every generation routine indexes. It has to be non-empty before
    ''' generation, because an index into an empty pool fails on the first character.
    ''' </summary>
    Public allChars As String = String.Empty
    ''' <summary>
    ''' Language name used in two places: as the single line stored in myLang.qkg, and as the base
    ''' name of the .resx file that fnGetCulture opens.
    ''' </summary>
    Public varCulture As String = String.Empty
    ''' <summary>
    ''' Name of the last edit on the main list. sbUndo only compares it with "Paste": that value
    ''' removes appended items, and any other value restores items from Undo.txt.
    ''' </summary>
    Private strCOP As String = String.Empty
    ''' <summary>
    ''' Detached counterpart of strCOP. sbUndoDetached checks it against "Paste" in the same way.
    ''' </summary>
    Private strCOPDetached As String = String.Empty

    Public edFilename As String = String.Empty
    Public edKey As String = String.Empty
    Public eOperation As String = String.Empty
    Public edEncryption As String = String.Empty
    Public edDecryption As String = String.Empty

    ''' <summary>
    ''' Text of file.txt as read back after the last generation or decryption, one key per line.
    ''' CopyListBoxToClipboard places exactly this text on the clipboard.
    ''' </summary>
    Public strClipboard As String
    Public strDefPrinter As String = String.Empty
    Public isDetachedClicked As Boolean = False

    Public defaultDirectory As String = String.Empty
    Public varDetachedGenerateButton As Boolean = False

    Public varMainFormActivatedOnce As Boolean = False

    ''' <summary>
    ''' List that sbEncryptedListviewToCSV encrypts from and that sbDecryptedFileDataToListview
    ''' refills; tempLstDth always receives the same decrypted items.
    ''' </summary>
    Public tempLst As New ListBox()
    Public tempLstDth As New ListBox()
    ''' <summary>
    ''' Its Checked state decides whether sbDecryptedFileDataToListview puts the decrypted keys on
    ''' the clipboard or only clears the clipboard.
    ''' </summary>
    Public tempChkCB As New CheckBox()
    Public tempPnl As New Panel()
    Public tempLbl As New Label()
    Public arrt() As String
    Public arrtUndo() As String
    ''' <summary>
    ''' Shared file handles reused by the generation and decryption routines. Each routine assigns
    ''' new instances, writes file.txt, closes it, then reopens it through fs and objReader to read
    ''' it back.
    ''' </summary>
    Public fs As FileStream
    Public s As StreamWriter
    Public objReader As StreamReader
    ''' <summary>
    ''' fnGetCulture assigns the reader and its enumerator before calling sbApplyCulture, which
    ''' consumes en entry by entry.
    ''' </summary>
    Public r As Resources.ResXResourceReader
    Public en As IDictionaryEnumerator
    ''' <summary>
    ''' sbApplyCulture reads th.IsAlive, so th has to be assigned before a culture is applied;
    ''' otherwise the call throws and fnGetCulture returns False.
    ''' </summary>
    Public th, thEncrypt, thDecrypt As Threading.Thread
    Private chars1 As String = "kljdfljalkjjfsxkflkajdfalfafkkajfafnvk;lxzcdkdvjmadhfkflfghmgkmvjvnhcgdlkjfasafjikgkldsljagjdagjbafjdfalbcfareiogkjgjknjkaskkfmnnfkgjgldsjhfhhfjkksjslaldjkhfkhfkabdshaskjdhfjfhanfhakjfnaxekeolemejjdmkdkkllgsggahndjfjjdkafllajgjgklalkgfllgkdgjdsalldfkkadlakfkdfflkkjhalgjgjkldskjflalkjgfalldfkjjgkjalafglgkjasdfaslglkgkglsgkdflgjsjldajkdalkjldikldkfoalkiklnfjsdlkjflkajfljlkalaskdjydfrswsdhffkajlhjjfakbnbashlkjwkdsalfdalkjflaljflkjafdfajjlkflkalkdsjfkjabchjusdlsalksjlflkdjaflkfmcakjhfkahflkafkakjnbcjhkjaheuuepfnfhafkaflngmbvcnbcjbpohygidglsdnlyzstuvwxyz"
    ''' <summary>
    ''' Cryptographic source behind fnSecureRnd, shared by every generation routine in this module.
    ''' </summary>
    Private ReadOnly rngSecure As New Security.Cryptography.RNGCryptoServiceProvider()

    ''' <summary>
    ''' Walks en once from its current position and matches each resource key, by string equality,
    ''' to a control property or a message field. Keys that match no branch are ignored. Because an
    ''' enumerator cannot be rewound, en has to be a fresh one, as fnGetCulture supplies. Form text
    ''' comes from the default instance of frmQuavotoKeyGenerator.
    ''' </summary>
    Public Sub sbApplyCulture()
        Dim frm As frmQuavotoKeyGenerator = frmQuavotoKeyGenerator
        While en.MoveNext
            If en.Key = "Label3" Then
                frm.Label3.Text = en.Value.ToString
            ElseIf en.Key = "frmQuavoto" Then
                frm.Text = en.Value.ToString
                MSG = en.Value.ToString
            ElseIf en.Key = "OpenToolStripButton" Then
                frm.OpenToolStripButton.ToolTipText = en.Value.ToString
            ElseIf en.Key = "SaveToolStripButton" Then
                frm.SaveToolStripButton.ToolTipText = en.Value.ToString
            ElseIf en.Key = "btnClear" Then
                frm.btnClear.Text = en.Value.ToString
            ElseIf en.Key = "EditToolStripMenuItem" Then
                frm.EditToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "btnExit" Then
                frm.btnExit.Text = en.Value.ToString
            ElseIf en.Key = "lblPlease" Then
                frm.lblPlease.Text = en.Value.ToString
            ElseIf en.Key = "ExitToolStripMenuItem" Then
                frm.ExitToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "FileToolStripMenuItem" Then
                frm.FileToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "btnGenerate" Then
                frm.btnGenerate.Text = en.Value.ToString
            ElseIf en.Key = "btnPause" Then
                frm.btnPause.Text = en.Value.ToString
            ElseIf en.Key = "btnStop" Then
                frm.btnStop.Text = en.Value.ToString
            ElseIf en.Key = "AboutToolStripMenuItem" Then
                frm.AboutToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "AddLicenseKeyToolStripMenuItem" Then
                frm.AddLicenseKeyToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "Label2" Then
                frm.Label2.Text = en.Value.ToString
            ElseIf en.Key = "chkAllowDuplicate" Then
                frm.chkAllowDuplicate.Text = en.Value.ToString
            ElseIf en.Key = "rdoAlphaNumeric" Then
                frm.rdoAlphaNumeric.Text = en.Value.ToString
            ElseIf en.Key = "rdoAlbhabetic" Then
                frm.rdoAlbhabetic.Text = en.Value.ToString
            ElseIf en.Key = "chkCopyClipBoard" Then
                frm.chkCopyClipBoard.Text = en.Value.ToString
            ElseIf en.Key = "grbCharacterType" Then
                frm.grbCharacterType.Text = en.Value.ToString
            ElseIf en.Key = "rdoDeliComma" Then
                frm.rdoDeliComma.Text = en.Value.ToString
            ElseIf en.Key = "CContentForHelpInfoToolStripMenuItem" Then
                frm.CContentForHelpInfoToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "CopyAllToolStripMenuItem" Then
                ' One translated string is applied to the menu item, the matching context-menu
                ' item and the toolbar tooltip, so all three always show the same text.
                frm.CopyAllToolStripMenuItem.Text = en.Value.ToString
                frm.cmsCopyAll.Text = en.Value.ToString
                frm.CopyToolStripButton.ToolTipText = en.Value.ToString
            ElseIf en.Key = "CopyToolStripMenuItem" Then
                frm.CopyToolStripMenuItem.Text = en.Value.ToString
                frm.cmsCopySelected.Text = en.Value.ToString
            ElseIf en.Key = "grbDelimiterSpacing" Then
                frm.grbDelimiterSpacing.Text = en.Value.ToString
            ElseIf en.Key = "grbDelimiters" Then
                frm.grbDelimiters.Text = en.Value.ToString
            ElseIf en.Key = "chkDetachWindow" Then
                frm.chkDetachWindow.Text = en.Value.ToString
            ElseIf en.Key = "ExportToolStripMenuItem" Then
                frm.ExportToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "FileToolStripMenuItem1" Then
                ' Moves on to the next entry without changing any control;
                ' SettingToolStripMenuItem below is handled the same way.
                Continue While
            ElseIf en.Key = "SaveFileAsToolStripMenuItem" Then
                frm.SaveFileAsToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "HelpToolStripMenuItem" Then
                frm.HelpToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "rdoDeliHypen" Then
                frm.rdoDeliHypen.Text = en.Value.ToString
            ElseIf en.Key = "grbKeyLength" Then
                frm.grbKeyLength.Text = en.Value.ToString
            ElseIf en.Key = "Label1" Then
                frm.Label1.Text = en.Value.ToString
            ElseIf en.Key = "grbKeyType" Then
                frm.grbKeyType.Text = en.Value.ToString
            ElseIf en.Key = "grbKeys" Then
                frm.grbKeys.Text = en.Value.ToString
            ElseIf en.Key = "LoadSettingsToolStripMenuItem" Then
                frm.LoadSettingsToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "rdoLower" Then
                frm.rdoLower.Text = en.Value.ToString
            ElseIf en.Key = "lblMaxKeys1" Then
                frm.lblMaxKeys1.Text = en.Value.ToString
            ElseIf en.Key = "mnuDKG" Then
                frm.mnuDKG.Text = en.Value.ToString
            ElseIf en.Key = "rdoDeliNone" Then
                frm.rdoDeliNone.Text = en.Value.ToString
            ElseIf en.Key = "rdoNumeric" Then
                frm.rdoNumeric.Text = en.Value.ToString
            ElseIf en.Key = "OpenToolStripMenuItem" Then
                frm.OpenToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "OpenDecryptFileToolStripMenuItem" Then
                frm.OpenDecryptFileToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "PrintToolStripMenuItem" Then
                frm.PrintToolStripMenuItem.Text = en.Value.ToString
                frm.PrintToolStripButton.ToolTipText = en.Value.ToString
            ElseIf en.Key = "PrintPrieveToolStripMenuItem" Then
                frm.PrintPrieveToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "SaveAsToolStripMenuItem" Then
                frm.SaveAsToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "SelectAllToolStripMenuItem" Then
                frm.SelectAllToolStripMenuItem.Text = en.Value.ToString
                frm.cmsSelectAll.Text = en.Value.ToString
            ElseIf en.Key = "SettingToolStripMenuItem" Then
                Continue While
            ElseIf en.Key = "SaveJobAsToolStripMenuItem" Then
                frm.SaveJobAsToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "SettingsAsToolStripMenuItem" Then
                frm.SettingsAsToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "rdoDeliSlash" Then
                frm.rdoDeliSlash.Text = en.Value.ToString
            ElseIf en.Key = "rdoDeliTab" Then
                frm.rdoDeliTab.Text = en.Value.ToString
            ElseIf en.Key = "EncryptedFileToolStripMenuItem" Then
                frm.EncryptedFileToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "CodeToolStripMenuItem" Then
                frm.CodeToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "DatabaseToolStripMenuItem" Then
                frm.DatabaseToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "rdoCombination" Then
                frm.rdoCombination.Text = en.Value.ToString
            ElseIf en.Key = "rdoUpper" Then
                frm.rdoUpper.Text = en.Value.ToString
            ElseIf en.Key = "MainForm" Then
                ' Also sets the title, so whichever of "frmQuavoto" and "MainForm" comes later in
                ' the resource file decides the final title.
                frm.Text = en.Value.ToString
                frm.Text = en.Value.ToString
            ElseIf en.Key = "MSG_Generating" Then
                MSG_Generating = en.Value.ToString
            ElseIf en.Key = "MSG_OperationCancelled" Then
                MSG_OperationCancelled = en.Value.ToString
            ElseIf en.Key = "MSG_Pleasegeneratekeysbeforeexporting" Then
                MSG_Pleasegeneratekeysbeforeexporting = en.Value.ToString
            ElseIf en.Key = "MSG_Settingsaresaved" Then
                MSG_Settingsaresaved = en.Value.ToString
            ElseIf en.Key = "MSG_Pleaseenternumericsonly" Then
                MSG_Pleaseenternumericsonly = en.Value.ToString
            ElseIf en.Key = "MSG_Youhaveenteredanalphabeticcharacter" Then
                MSG_Youhaveenteredanalphabeticcharacter = en.Value.ToString
            ElseIf en.Key = "MSG_numberofkeysallowed" Then
                MSG_numberofkeysallowed = en.Value.ToString
            ElseIf en.Key = "MSG_Youhaveexceededthemaximum" Then
                MSG_Youhaveexceededthemaximum = en.Value.ToString
            ElseIf en.Key = "MSG_Pleasewaitwhilekeysarebeingselected" Then
                MSG_Pleasewaitwhilekeysarebeingselected = en.Value.ToString
            ElseIf en.Key = "MSG_Pleasewaitwhilekeysarebeingcopied" Then
                MSG_Pleasewaitwhilekeysarebeingcopied = en.Value.ToString
            ElseIf en.Key = "MSG_Pleasegeneratekeys" Then
                MSG_Pleasegeneratekeys = en.Value.ToString
            ElseIf en.Key = "MSG_Resume" Then
                MSG_Resume = en.Value.ToString
            ElseIf en.Key = "MSG_Pause" Then
                MSG_Pause = en.Value.ToString
            ElseIf en.Key = "MSG_Pleaseenternumberofkeystogenerate" Then
                MSG_Pleaseenternumberofkeystogenerate = en.Value.ToString
            ElseIf en.Key = "MSG_Wouldyouliketosavegeneratedkeys" Then
                MSG_Wouldyouliketosavegeneratedkeys = en.Value.ToString
            ElseIf en.Key = "MSG_Pleasewait" Then
                MSG_Pleasewait = en.Value.ToString
            ElseIf en.Key = "MSG_Pleaseenterakey" Then
                MSG_Pleaseenterakey = en.Value.ToString
            ElseIf en.Key = "MSG_uniquekeys" Then
                MSG_uniquekeys = en.Value.ToString
            ElseIf en.Key = "MSG_keys" Then
                MSG_keys = en.Value.ToString
            ElseIf en.Key = "MSG_Keysarebeingsavedtotextfile" Then
                MSG_Keysarebeingsavedtotextfile = en.Value.ToString
            ElseIf en.Key = "MSG_Printernotfound" Then
                MSG_Printernotfound = en.Value.ToString
            ElseIf en.Key = "CultureToolStripMenuItem" Then
                frm.CultureToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "MSG_Copied" Then
                MSG_Copied = en.Value.ToString
            ElseIf en.Key = "btnClose" Then
                frm.btnClose.Text = en.Value.ToString
            ElseIf en.Key = "CutToolStripMenuItem" Then
                frm.CutToolStripMenuItem.Text = en.Value.ToString
                frm.cmsCut.Text = en.Value.ToString
            ElseIf en.Key = "UndoToolStripMenuItem" Then
                frm.UndoToolStripMenuItem.Text = en.Value.ToString
                frm.UndoToolStripButton.ToolTipText = en.Value.ToString
                frm.cmsUndo.Text = en.Value.ToString
            ElseIf en.Key = "DeleteToolStripMenuItem" Then
                frm.DeleteToolStripMenuItem.Text = en.Value.ToString
                frm.DeleteToolStripButton1.ToolTipText = en.Value.ToString
                frm.cmsDelete.Text = en.Value.ToString
            ElseIf en.Key = "PasteToolStripMenuItem" Then
                frm.PasteToolStripMenuItem.Text = en.Value.ToString
                frm.cmsPaste.Text = en.Value.ToString
            ElseIf en.Key = "AboutToolStripMenuItem" Then
                frm.AboutToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem20" Then
                frm.ToolStripMenuItem20.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem21" Then
                frm.ToolStripMenuItem21.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem470" Then
                frm.ToolStripMenuItem470.Text = en.Value.ToString
            ElseIf en.Key = "GeorgianToolStripMenuItem" Then
                frm.GeorgianToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem33" Then
                frm.ToolStripMenuItem33.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem22" Then
                frm.ToolStripMenuItem22.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem23" Then
                frm.ToolStripMenuItem23.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem24" Then
                frm.ToolStripMenuItem24.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem25" Then
                frm.ToolStripMenuItem25.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem26" Then
                frm.ToolStripMenuItem26.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem33" Then
                frm.ToolStripMenuItem33.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem35" Then
                frm.ToolStripMenuItem35.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem37" Then
                frm.ToolStripMenuItem37.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem39" Then
                frm.ToolStripMenuItem39.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem41" Then
                frm.ToolStripMenuItem41.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem43" Then
                frm.ToolStripMenuItem43.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem44" Then
                frm.ToolStripMenuItem44.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem47" Then
                frm.ToolStripMenuItem47.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem49" Then
                frm.ToolStripMenuItem49.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem51" Then
                frm.ToolStripMenuItem51.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem53" Then
                frm.ToolStripMenuItem53.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem55" Then
                frm.ToolStripMenuItem55.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem57" Then
                frm.ToolStripMenuItem57.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem59" Then
                frm.ToolStripMenuItem59.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem61" Then
                frm.ToolStripMenuItem61.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem62" Then
                frm.ToolStripMenuItem62.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem63" Then
                frm.ToolStripMenuItem63.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem64" Then
                frm.ToolStripMenuItem64.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem65" Then
                frm.ToolStripMenuItem65.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem66" Then
                frm.ToolStripMenuItem66.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem67" Then
                frm.ToolStripMenuItem67.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem68" Then
                frm.ToolStripMenuItem68.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem69" Then
                frm.ToolStripMenuItem69.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem70" Then
                frm.ToolStripMenuItem70.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem71" Then
                frm.ToolStripMenuItem71.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem72" Then
                frm.ToolStripMenuItem72.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem73" Then
                frm.ToolStripMenuItem73.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem74" Then
                frm.ToolStripMenuItem74.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem75" Then
                frm.ToolStripMenuItem75.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem76" Then
                frm.ToolStripMenuItem76.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem77" Then
                frm.ToolStripMenuItem77.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem78" Then
                frm.ToolStripMenuItem78.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem79" Then
                frm.ToolStripMenuItem79.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem80" Then
                frm.ToolStripMenuItem80.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem81" Then
                frm.ToolStripMenuItem81.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem82" Then
                frm.ToolStripMenuItem82.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem83" Then
                frm.ToolStripMenuItem83.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem84" Then
                frm.ToolStripMenuItem84.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem85" Then
                frm.ToolStripMenuItem85.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem86" Then
                frm.ToolStripMenuItem86.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem87" Then
                frm.ToolStripMenuItem87.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem88" Then
                frm.ToolStripMenuItem88.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem89" Then
                frm.ToolStripMenuItem89.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem90" Then
                frm.ToolStripMenuItem90.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem470" Then
                frm.ToolStripMenuItem470.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem92" Then
                frm.ToolStripMenuItem92.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem28" Then
                frm.ToolStripMenuItem28.Text = en.Value.ToString
            ElseIf en.Key = "AzerbaijaniToolStripMenuItem" Then
                frm.AzerbaijaniToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "BasqueToolStripMenuItem" Then
                frm.BasqueToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "GeorgianToolStripMenuItem" Then
                frm.GeorgianToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "LatinToolStripMenuItem" Then
                frm.LatinToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem470" Then
                frm.ToolStripMenuItem470.Text = en.Value.ToString
            ElseIf en.Key = "UrduToolStripMenuItem" Then
                frm.UrduToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "AfrikaansToolStripMenuItem1" Then
                frm.AfrikaansToolStripMenuItem1.Text = en.Value.ToString
            ElseIf en.Key = "AlbanianToolStripMenuItem" Then
                frm.AlbanianToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "ArabicToolStripMenuItem" Then
                frm.ArabicToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "BelarusianToolStripMenuItem" Then
                frm.BelarusianToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "BulgarianToolStripMenuItem" Then
                frm.BulgarianToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "Catalan" Then
                frm.Catalan.Text = en.Value.ToString
            ElseIf en.Key = "Chinese" Then
                frm.Chinese.Text = en.Value.ToString
            ElseIf en.Key = "ToolStripMenuItem93" Then
                frm.ToolStripMenuItem93.Text = en.Value.ToString
            ElseIf en.Key = "lblDrag" Then
                frm.lblDrag.Text = en.Value.ToString
            ElseIf en.Key = "edEnc" Then
                ' These two entries feed fields instead of controls; other forms can read
                ' edEncryption and edDecryption for their own labels.
                edEncryption = en.Value.ToString
            ElseIf en.Key = "edDec" Then
                edDecryption = en.Value.ToString
            ElseIf en.Key = "MSG_Exported" Then
                MSG_Exported = en.Value.ToString
            ElseIf en.Key = "MSG_InvalidFileName" Then
                MSG_InvalidFileName = en.Value.ToString
            ElseIf en.Key = "MSG_Invalidkey" Then
                MSG_Invalidkey = en.Value.ToString
            ElseIf en.Key = "ContactSupportToolStripMenuItem" Then
                frm.ContactSupportToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "PurchaseLicenseToolStripMenuItem" Then
                frm.PurchaseLicenseToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "RegisterQuickKeyGeneratorToolStripMenuItem" Then
                frm.RegisterQuickKeyGeneratorToolStripMenuItem.Text = en.Value.ToString
            ElseIf en.Key = "CheckForUpdateToolStripMenuItem" Then
                frm.CheckForUpdateToolStripMenuItem.Text = en.Value.ToString
            End If
        End While

        ' After the resource texts are applied, the pause button is matched to the worker thread's
        ' state. Running shows the pause text and Suspended shows the resume text. Any other state
        ' while the thread is alive shows pause, including flag combinations such as Suspended
        ' together with WaitSleepJoin, which do not equal Suspended. If the thread has ended, the
        ' button keeps the text from the resource file.
        If th.IsAlive Then
            If th.ThreadState = Threading.ThreadState.Running Then
                frm.btnPause.Text = MSG_Pause
            ElseIf th.ThreadState = Threading.ThreadState.Suspended Then
                frm.btnPause.Text = MSG_Resume
            Else
                frm.btnPause.Text = MSG_Pause
            End If
        End If
        frm = Nothing
    End Sub

    Public Sub sbPin()

    End Sub

    ''' <summary>
    ''' Uses the Windows Shell automation object through late binding to find the program's
    ''' executable in the application folder. It then invokes two context-menu verbs by their
    ''' displayed labels.
    ''' </summary>
    Public Sub sbUnPin()
        Dim shortcutFolder, shortcut
        shortcutFolder = CreateObject("Shell.Application").[Namespace](My.Application.Info.DirectoryPath.ToString())
        shortcut = shortcutFolder.ParseName("Quick Key Generator 1.0.exe")
        ' ParseName returns Nothing when the folder has no item with that name; in that case
        ' nothing is invoked.
        If (shortcut Is Nothing) Then
            Exit Sub
        End If
        ' InvokeVerb matches the verb by its exact display text, including the & accelerator
        ' marker. It therefore acts only where the shell offers a verb with precisely these
        ' labels.
        shortcut.InvokeVerb("Remove &from This List")
        shortcut.InvokeVerb("Unp&in from Start menu")
    End Sub

    ''' <summary>
    ''' Stores varCulture as the only line of myLang.qkg in appDataPath. FileMode.Create truncates
    ''' the file, so the previous choice is replaced, and sbGetCultureName reads this line back on
    ''' the next start.
    ''' </summary>
    Public Sub sbSetAsDefaultLanguage()
        'Writes default language settings
        Using fsLang As New FileStream(appDataPath & "\myLang.qkg", FileMode.Create, FileAccess.Write)
            Using sWriter As New StreamWriter(fsLang)

                sWriter.WriteLine(varCulture)
            End Using
        End Using
    End Sub
    Public Sub sbGetCultureName()
        'Gets default language settings
        Try
            ' On first run there is no file, so "English" is written as the default before the
            ' read below.
            If Not System.IO.File.Exists(appDataPath & "\myLang.qkg") Then
                File.WriteAllText(appDataPath & "\myLang.qkg", "English")
            End If
            Using sReader As New StreamReader(appDataPath & "\myLang.qkg")
                ' Only the first line is used. An empty file gives Nothing here, and the later
                ' varCulture.ToString in fnGetCulture then throws, which fnGetCulture reports as
                ' False.
                varCulture = sReader.ReadLine()
            End Using
        Catch ex As Exception
            ' Any failure to create or read the file shows the cancellation message and leaves
            ' varCulture at its previous value.
            MsgBox(MSG_OperationCancelled)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the .resx file named after varCulture from the Windows folder and applies it through
    ''' sbApplyCulture. It returns True on success. Any exception returns False, whether it comes
    ''' from a missing or malformed file, a null varCulture, or sbApplyCulture itself.
    ''' </summary>
    Function fnGetCulture() As Boolean
        Try
            ' The path is the systemroot folder, a backslash, the culture name and ".resx"; for
            ' example, varCulture "English" opens English.resx in that folder.
            r = New Resources.ResXResourceReader(sysRootPath & "\" & varCulture.ToString & ".resx")
            en = r.GetEnumerator
            sbApplyCulture()
            r.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns a uniform value in [0, 1) from four cryptographically random bytes. Callers multiply
    ''' it by the pool length and truncate it to get a character index.
    ''' </summary>
    Private Function fnSecureRnd() As Single
        Dim bytes(3) As Byte
        rngSecure.GetBytes(bytes)
        ' Shifting right by 8 keeps the top 24 bits (0 to 16777215), and dividing by 2^24 maps
        ' them onto [0, 1). Single has a 24-bit significand, so every result is exact and the
        ' largest is 16777215/16777216, about 0.99999994. With a pool of 300 characters, that
        ' largest value gives 299.99998, which Int truncates to index 299, the last valid one.
        Return CSng((BitConverter.ToUInt32(bytes, 0) >> 8) / 16777216.0)
    End Function

    ''' <summary>
    ''' Chooses the character pool from varKey and varCharr. Each pool is a long literal in which
    ''' characters repeat. Generation picks a uniform index, so each character's chance is its count
    ''' in the literal divided by the literal's length, not one over the number of distinct
    ''' characters.
    ''' </summary>
    Public Sub sbGetAllKeyChar()
        ' A combination not listed here leaves allChars as it was; an Alpha type with varCharr
        ' still "" is one example. sbGetCharacterType sets varCharr to "" for Numeric, so the last
        ' branch matches that case.
        If varKey = "Alpha" And varCharr = "Upper" Then
            allChars = "ASAQWERTYBVCXZBCDEFGHISBNBSDFDFGIGRTRPTOMXZCNMXCBMNXKJDFHDFDDFFHYUYIUIOIIEQWEWERERTTRYTYUYUIUOIPKLJJHKJHHGHFGFDSDASAZXZCXCXCVVBVLFWERPSTUEFGCJGHJHGJIOIPOLBXBCXBNVMCBNVKVHGJFGPOGOPITOIYUUEWYQAHSXBZXNZMCNHJXDLFDGFGHGJHJHIJKLMVIJKLDEFGHISTUVIEFGHIJKLMJKLMNOPRABCHIJKLMNOPQRABCDEFGHISTUEFGHIJKLMVIJKLDEFGHISTUVIEFGHIJKLMJKLMNOPQREFGHIJKLMAWXYZTUEFGHIJHSDJZXZCVCVBVBNBNMNKJJLKLJJHJGHGFDSFSFDSADQWEWREYTYUYTUIYIUOIOIPOKJJMHNBVCVXCZXCSADASDERETRYTYIUYOIOPPOPMHNVBXCASDDFDGFHFHGJHKJKJKKL"
        ElseIf varKey = "Alpha" And varCharr = "Lower" Then
            allChars = "sziuyewwpoetrpfgmanxvzdsftyerewpttmgmcjdfhgrtkypopuytuqwertyuuioppllmnbxvznbxvzcvghfasaddskfslfjksaajwoqewjmndsfhjriotutxiopqrstuvwbcdefghijklxfgfgfgghghghgjjkjkipepeowgasbhdnsvdyfhrgvfkjnvuygsgyyzfghijklmnjklmnopqrbcdefghijklstuvwxyzfghijklmnopqrabcdefghijklmnopstuvwxyzfghijklmnopqrbcdefghijklabcdefghijklmvhghjgjkiuiytuityurtyrfedsfcxcxvbvmnjmfgfhgfhjgjyuyuyujhjfdgassqwqewewrertetryytuyiuijkljlklioionopqrstuvwxcdxcxcvnbmnmbxznbxzjkxhsjdhsoiwepoiewreroirkdnmnmcbvchvdfhofidfdjfgkfghjfgkjdfigdogrutgoitrpoytiyptykltgjhngmbvcnbcjbpohygidglsdnlyzstuvwxyzkrlsakflfdgsdgslsforkmvmsdklfffdvmslkgmvvmsaiuyewwpoetrpfgmnnxvzdsftyerewpttmgmcjdfhgrtkypopuytuqwertyuuioppllmnbxvznbxvzcvghfasaddskfslfjksaajwoqewjmndsfhjriotutxiopqrstuvwbcdefghijklxfgfgfgghghghgjjkjkipepeowgasbhdnsvdyfhrgvfkjnvuygsgyyzfghijklmnjklmnopqrbcdefghijklstuvwxyzfghijklmnopqrabcdefghijklmnopstuvwxyzfghijklmnopqrbcdefghijklabcdefghijklmvhghjgjkiuiytuityurtyrfedsfcxcxvbvmnjmfgfhgfhjgjyuyuyujhjfdgassqwqewewrertetryytuyiuijkljlklioionopqrstuvwxcdxcxcvnbmnmbxznbxzjkxhsjdhsoiwepoiewreroirkdnmnmcbvchvdfhofidfdjfgkfghjfgkjdfigdogrutgoitrpoytiyptykltgjhngmbvcnbcjbpohygidglsdnlyzstuvwxyz"
        ElseIf varKey = "Alpha" And varCharr = "Combination" Then
            allChars = "gfgBPQRSTUVWlmnopqrstuvwxyzABCDcdeEFGHIJKabcdefghijklmnopqrsCDEFGHIJKLMNOtuvwxyzLMNOPQRSTUVWfgfjhgjhkuitewrytuyiuoiolkjjmnbvccxczxXasadsetrtryyuuiooiptEDWRERGTFHBSDRTYUIUIKJBVNCVCXZCZCXCXYZABCDUVWXYZaSSDVCBBNFDFFDGFGBVBVMNVHFGIOFGRasasdsxcvcbvnhjhjtgyrfsdfseqwaasxzzxcxcxSDSSSSSFGTYYvbvnbvjnhjyuyiuoipokljnkjiuuuiuiutyrtyretererewdsfcITRKLKbcdefghijklmnopqrEFGHIJKLMNOPQRSTstuvwxyzGHJaswdfgfghfhgjhkjmnbvnvnSDFFGHJHJKHJLIUOUIURERQADSCDXVVBNBMNMDFDVCBGFHGGJJHJHGJvcvcbvbvbnghgjngjhhhjhjhgfhsdfdfsdfdsfrerttrtrttyyyuuyGDFGFGFHGJUKIUIOOIPLGBXCASWQEWEWEJ"
        ElseIf varKey = "AlphaNumeric" And varCharr = "Lower" Then
            allChars = "sziuyewwpoet123654789rpfgmanxvzdsftyerewpttmgm56321409870cjdfhgrtkypopuytu4265464625611125456981235559443465454qwertyuuioppllmnbxvznbxvzcvghfasa78966354126526952455642369ddskfslfjksaajwoqewjmndsfhjrio456987141269654689456tutxiopqrstuvwbcdefghijklxfg456987123698512369fgfgghghghgjjkjkipepeowgasbhdnsv13654789955664566544dyfhrgvfkjnvuygsgyyzfghijklmnjklmnopqr12698531740238900bcdefghijklstuvwxyzfghijklmnopqrabcdefghijklmnopstuvwxyzfghijklmnopqrbcdefghijklabcdefgh023988741026820620000ijklmvhghjgjkiuiytuityurtyrfedsfcxcxvbvmnjmfgfhgfhjgjyuyuyujhjfdgassqwqewewrertetryytuyiuijkljlklioionopqrstuvwxcdxcxcvnbmnmbxznbxzjkxhsjdhsoiwepoiewreroi166411231rkdnmnmcbvchvdfhofidfdjfgkfghjfgkjdfigdogrutgoitrpoytiyptykltgjhngmbvcnbcjbpohygidglsdnlyzstuvwxyzkrlsakflfdgsdgslsforkmvmsdklfffdvmslkgmvvmsaiuyewwpoetrpfgmnnxvzdsftyerewpttmgmcjdfhgrtkypopuytuqwertyuuioppllmnbxvznbxvzcvghfasaddskfslfjksaajwoqewjmndsfhjriotutxiopqrstuvwbcdefghijklxfgfgfgghghghgjjkjkipepeow456321569871236982036985203gasbhdnsvdyfhrgvfkjnvuygsgyyz4fghijklmnjklmnopqrbcdefghijkls53tuvwxyzfghijklmnopqrabcdefghijklmnopstuvwxyzfghijklmnopqrbcdefghijklabcdefghijklmvhghjgjkiuiytuityurtyrfedsfcxcxvbvmnjmfgfhgfhjgjyuyuyujhjfdgassqwqewewrertetryytuyiuijkljlklioionopqrstuvwxcdxcxcvnbmnmbxznbxzjkxhsjdhsoiwepoiewreroirkdnmnmcbvchvdfhofidfdjfgkfghjfgkjdfigdogrutgoitrpoytiyptykltgjhngmbvcnbcjbpohygidglsdnlyzstuvwxyz"
        ElseIf varKey = "AlphaNumeric" And varCharr = "Upper" Then
            allChars = "SZIUYEWWPOET123654789RPFGMANXVZDSFTYEREWPTTMGM56321409870CJDFHGRTKYPOPUYTU4265464625611125456981235559443465454QWERTYUUIOPPLLMNBXVZNBXVZCVGHFASA78966354126526952455642369DDSKFSLFJKSAAJWOQEWJMNDSFHJRIO456987141269654689456TUTXIOPQRSTUVWBCDEFGHIJKLXFG456987123698512369FGFGGHGHGHGJJKJKIPEPEOWGASBHDNSV13654789955664566544DYFHRGVFKJNVUYGSGYYZFGHIJKLMNJKLMNOPQR12698531740238900BCDEFGHIJKLSTUVWXYZFGHIJKLMNOPQRABCDEFGHIJKLMNOPSTUVWXYZFGHIJKLMNOPQRBCDEFGHIJKLABCDEFGH023988741026820620000IJKLMVHGHJGJKIUIYTUITYURTYRFEDSFCXCXVBVMNJMFGFHGFHJGJYUYUYUJHJFDGASSQWQEWEWRERTETRYYTUYIUIJKLJLKLIOIONOPQRSTUVWXCDXCXCVNBMNMBXZNBXZJKXHSJDHSOIWEPOIEWREROI166411231RKDNMNMCBVCHVDFHOFIDFDJFGKFGHJFGKJDFIGDOGRUTGOITRPOYTIYPTYKLTGJHNGMBVCNBCJBPOHYGIDGLSDNLYZSTUVWXYZKRLSAKFLFDGSDGSLSFORKMVMSDKLFFFDVMSLKGMVVMSAIUYEWWPOETRPFGMNNXVZDSFTYEREWPTTMGMCJDFHGRTKYPOPUYTUQWERTYUUIOPPLLMNBXVZNBXVZCVGHFASADDSKFSLFJKSAAJWOQEWJMNDSFHJRIOTUTXIOPQRSTUVWBCDEFGHIJKLXFGFGFGGHGHGHGJJKJKIPEPEOW456321569871236982036985203GASBHDNSVDYFHRGVFKJNVUYGSGYYZ4FGHIJKLMNJKLMNOPQRBCDEFGHIJKLS53TUVWXYZFGHIJKLMNOPQRABCDEFGHIJKLMNOPSTUVWXYZFGHIJKLMNOPQRBCDEFGHIJKLABCDEFGHIJKLMVHGHJGJKIUIYTUITYURTYRFEDSFCXCXVBVMNJMFGFHGFHJGJYUYUYUJHJFDGASSQWQEWEWRERTETRYYTUYIUIJKLJLKLIOIONOPQRSTUVWXCDXCXCVNBMNMBXZNBXZJKXHSJDHSOIWEPOIEWREROIRKDNMNMCBVCHVDFHOFIDFDJFGKFGHJFGKJDFIGDOGRUTGOITRPOYTIYPTYKLTGJHNGMBVCNBCJBPOHYGIDGLSDNLYZSTUVWXYZ"
        ElseIf varKey = "AlphaNumeric" And varCharr = "Combination" Then
            allChars = "A0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4aA0zB1yC2xD3wE4vF5uG6tH7sI8rJ8qK9pL0oM1nN2mO3lP4kQ5jR6iS7hT8gU9fV0eW1dX2cY3bZ4a"
        ElseIf varKey = "Numeric" And varCharr = "" Then
            allChars = "123456789012345678907865943022191852490545049542091327532634654552634534456648271908090219032190564000512342142315234162156217180782197821970164957849781907891219159604850765711467564654556103452340505657080879900000010283945690172934058506078351323786970854634228293101828336464598398328732926347467589589867080120190313898349405098240237297483573451024873973453045457486532351625564256276898078564352343143243511154354656723131"
        End If
    End Sub

    ''' <summary>
    ''' Generates totalKeys keys of keyLength characters, allowing duplicates and adding no
    ''' delimiters. Each key goes to both list boxes and one line of file.txt, and the file is then
    ''' read back into strClipboard. With totalKeys 0 the loop does not run, file.txt is left empty
    ''' and strClipboard becomes "".
    ''' </summary>
    Public Sub sbGetUniqueCode_DND(ByVal lblKeyNo As Label, ByVal lst As ListBox, ByVal lstD As ListBox, ByVal keyLength As Byte, ByVal totalKeys As Integer, ByVal chk As CheckBox)
        Dim key As String
        Dim keyLen As Byte
        Dim i As Integer
        ' The custom format "#,###" groups thousands and has no zero placeholder, so 12500 shows
        ' as "12,500" and 0 shows as an empty string.
        Dim sNum As String = String.Format("{0:#,###}", Convert.ToInt32(totalKeys))
        Dim rndGen As Random = New Random()
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder()
        key = String.Empty

        ' FileMode.Create truncates file.txt, so it only ever holds the current batch.
        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Create, FileAccess.Write)
        s = New StreamWriter(fs)
        lblKeyNo.Text = MSG_Generating & " " & sNum & " " & MSG_keys

        ' KeyCounter is the module field, not a local, so it ends at -1 after this loop. Counting
        ' down from totalKeys - 1 to 0 runs exactly totalKeys times.
        For KeyCounter = totalKeys - 1 To 0 Step -1
            i = 0
            For keyLen = 1 To keyLength

                Randomize()
                ' One draw below 1 times the pool length, rounded down, gives every index from 0
                ' to Len(allChars) - 1 the same chance. The Double keeps the product below the
                ' length.
                i = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))
                ' None of the pool literals have leading or trailing spaces, so Trim leaves the
                ' length unchanged and an index computed from Len(allChars) stays in range.
                sb.Append(allChars.Trim.Chars(i))
            Next
            lst.Items.Add(sb.ToString)
            lstD.Items.Add(sb.ToString)
            s.WriteLine(sb.ToString)
            ' The builder is emptied so the next key starts from nothing; otherwise keys would
            ' accumulate into one growing string.
            sb.Remove(0, sb.Length)
        Next
        ' Closing the writer flushes the buffered text and releases file.txt, which has to happen
        ' before the file is reopened for reading.
        s.Close()
        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Open, FileAccess.Read)
        objReader = New StreamReader(fs)
        ' Reads back the keys just written, separated by line breaks, as the text for the
        ' clipboard.
        strClipboard = objReader.ReadToEnd()
        objReader.Close()
    End Sub

    ''' <summary>
    ''' Same as sbGetUniqueCode_DND except that each key passes through PatternedInsert, so list
    ''' items and file lines carry varDelimiter between groups of varDelimiterSpace characters.
    ''' varDelimiterSpace has to be positive or the first key throws.
    ''' </summary>
    Public Sub sbGetUniqueCode_DD(ByVal lblKeyNo As Label, ByVal lst As ListBox, ByVal lstD As ListBox, ByVal keyLength As Byte, ByVal totalKeys As Integer, ByVal chk As CheckBox)
        Dim key As String
        Dim keyLen As Byte
        Dim i As Integer
        Dim sNum As String = String.Format("{0:#,###}", Convert.ToInt32(totalKeys))
        Dim rndGen As Random = New Random()
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder()
        key = String.Empty
        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Create, FileAccess.Write)
        s = New StreamWriter(fs)
        lblKeyNo.Text = MSG_Generating & " " & sNum & " " & MSG_keys

        For KeyCounter = totalKeys - 1 To 0 Step -1
            i = 0
            For keyLen = 1 To keyLength
                Randomize()
                i = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))
                sb.Append(allChars.Trim.Chars(i))
            Next
            ' With varDelimiterSpace 4 and varDelimiter "-", raw "ABCDEFGHIJ" becomes
            ' "ABCD-EFGH-IJ". With an empty varDelimiter the groups are joined with nothing, so
            ' the key comes back unchanged.
            key = PatternedInsert(sb.ToString, varDelimiter).ToString()
            lst.Items.Add(key)
            lstD.Items.Add(key)
            s.WriteLine(key)
            sb.Remove(0, sb.Length)
        Next
        s.Close()
        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Open, FileAccess.Read)
        objReader = New StreamReader(fs)
        strClipboard = objReader.ReadToEnd()
        objReader.Close()
    End Sub

    ''' <summary>
    ''' Generates totalKeys distinct keys without delimiters. A key seen earlier in the batch is
    ''' thrown away and the attempt repeated. table tracks what has been accepted, and table has to
    ''' have a single-column primary key, because DataRowCollection.Contains throws
    ''' MissingPrimaryKeyException without one. totalKeys must not exceed the number of distinct
    ''' keys the pool and length can form, or the loop has no exit.
    ''' </summary>
    Public Sub sbGetUniqueCode_UND(ByVal lblKeyNo As Label, ByVal lst As ListBox, ByVal lstD As ListBox, ByVal keyLength As Byte, ByVal totalKeys As Integer, ByVal chk As CheckBox)
        Dim key As String
        Dim keyLen As Byte
        Dim sNum As String = String.Format("{0:#,###}", Convert.ToInt32(totalKeys))
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder()

        key = String.Empty
        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Create, FileAccess.Write)
        s = New StreamWriter(fs)
        lblKeyNo.Text = MSG_Generating & " " & sNum & " " & MSG_uniquekeys
        KeyCounter = totalKeys - 1
        ' Clearing the rows limits the duplicate check to this batch; keys from earlier batches
        ' may appear again.
        table.Rows.Clear()
        Dim sw As New Stopwatch
        sw.Start()
        ' Trace for totalKeys 3: KeyCounter starts at 2. Accepting A gives 1; drawing A again adds
        ' 1 and subtracts 1, leaving 1; accepting B gives 0; accepting C gives -1, which ends the
        ' loop with exactly three distinct keys.
        While KeyCounter >= 0
            Dim Val As Integer = 0
            Dim oldVal As Integer = 0
            For keyLen = 1 To keyLength
                Randomize()
                Val = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))
                ' Redraws once when the index equals the previous character's index. The second
                ' draw is kept even if it matches again, so repeated neighbours become rarer but
                ' are not ruled out.
                If oldVal = Val Then
                    Randomize()
                    Val = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))
                End If
                oldVal = Val

                ' If indexing fails, for example when allChars is empty, the character "a" is
                ' appended instead of the exception leaving the method.
                Try
                    sb.Append(allChars.Trim.Chars(Val))
                Catch ex As Exception
                    sb.Append("a")
                End Try
            Next

            ' The lookup goes through the primary-key index, so the check costs about the same
            ' however many keys the batch already holds.
            If table.Rows.Contains(sb.ToString) Then
                KeyCounter += 1

            Else
                table.Rows.Add(sb.ToString())
                lst.Items.Add(sb.ToString)
                lstD.Items.Add(sb.ToString)
                s.WriteLine(sb.ToString)
            End If
            sb.Remove(0, sb.Length)
            KeyCounter -= 1
        End While
        sw.Stop()

        ' Seconds and Minutes are components of the elapsed time, not totals: 125 seconds prints 5
        ' and 2. Debug.Print writes only in debug builds.
        Debug.Print("Seconds: " & sw.Elapsed.Seconds.ToString())
        Debug.Print("Minutes: " & sw.Elapsed.Minutes.ToString())
        s.Close()

        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Open, FileAccess.Read)
        objReader = New StreamReader(fs)
        strClipboard = objReader.ReadToEnd()
        objReader.Close()
    End Sub

    ''' <summary>
    ''' Same duplicate-rejecting loop as sbGetUniqueCode_UND, but each key passes through
    ''' PatternedInsert first. The same precondition holds for table's primary key and for totalKeys
    ''' not exceeding the number of possible keys.
    ''' </summary>
    Public Sub sbGetUniqueCode_UD(ByVal lblKeyNo As Label, ByVal lst As ListBox, ByVal lstD As ListBox, ByVal keyLength As Byte, ByVal totalKeys As Integer, ByVal chk As CheckBox)
        Dim key As String
        Dim keyLen As Byte
        Dim j As Integer
        Dim i As Integer
        Dim sNum As String = String.Format("{0:#,###}", Convert.ToInt32(totalKeys))
        Dim rndGen As Random = New Random()
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder()
        key = String.Empty

        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Create, FileAccess.Write)
        s = New StreamWriter(fs)
        lblKeyNo.Text = MSG_Generating & " " & sNum & " " & MSG_uniquekeys
        Dim Val As Integer
        Dim oldVal As Integer
        KeyCounter = totalKeys - 1
        table.Rows.Clear()
        Dim sw As New Stopwatch
        sw.Start()
        j = 0
        While KeyCounter >= 0
            Val = 0
            oldVal = 0
            j = 0
            For keyLen = 1 To keyLength
                Randomize()
                Val = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))
                If oldVal = Val Then
                    Randomize()
                    Val = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))
                End If
                oldVal = Val
                Try
                    sb.Append(allChars.Trim.Chars(Val))
                Catch ex As Exception
                    sb.Append("a")
                End Try

            Next
            key = PatternedInsert(sb.ToString, varDelimiter).ToString

            ' The check uses the delimited form. Delimiting the same raw string always gives the
            ' same result, so two keys clash here exactly when their raw characters match.
            If table.Rows.Contains(key.ToString) Then
                KeyCounter += 1
            Else
                table.Rows.Add(key.ToString)
                lst.Items.Add(key)
                lstD.Items.Add(key)
                s.WriteLine(key)
            End If
            sb.Remove(0, sb.Length)
            KeyCounter -= 1
        End While
        sw.Stop()

        Debug.Print("Seconds: " & sw.Elapsed.Seconds.ToString())
        Debug.Print("Minutes: " & sw.Elapsed.Minutes.ToString())
        s.Close()


        i = lst.Items.Count
        i = lstD.Items.Count
        fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Open, FileAccess.Read)
        objReader = New StreamReader(fs)
        strClipboard = objReader.ReadToEnd()
        objReader.Close()
    End Sub

    ''' <summary>
    ''' Produces unique delimited keys of keyLengthForUpperHalf characters into lstU and lstDU, with
    ''' no file output. It does not clear table, so keys still in table from the last
    ''' sbGetUniqueCode_UND or sbGetUniqueCode_UD batch count as duplicates too.
    ''' </summary>
    Public Sub GenerateUpperHalfKey()
        Dim key As String
        Dim keyLen As Byte
        Dim rndGen As Random = New Random()
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder()
        key = String.Empty

        ' With mainKeyCounter 9 and upperHalfKeyCounter 5, accepted keys take the counter through
        ' 8, 7, 6, 5 and 4, so five keys are added; in general the count is the difference plus
        ' one. Rejected duplicates add one and subtract one, so they do not count.
        While mainKeyCounter >= upperHalfKeyCounter
            Dim Val As Integer = 0
            Dim oldVal As Integer = 0
            For keyLen = 1 To keyLengthForUpperHalf
                Randomize()
                Val = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))

                If oldVal = Val Then
                    Randomize()
                    Val = CInt(Int(fnSecureRnd() * CDbl(Len(allChars))))
                End If
                oldVal = Val

                ' There is no Try here, unlike the other unique routines, so an indexing failure
                ' propagates to the caller.
                sb.Append(allChars.Trim.Chars(Val))
            Next
            key = PatternedInsert(sb.ToString, varDelimiter).ToString

            If table.Rows.Contains(key.ToString) Then
                mainKeyCounter += 1
            Else
                table.Rows.Add(key.ToString)
                lstU.Items.Add(key)
                lstDU.Items.Add(key)
            End If

            sb.Remove(0, sb.Length)
            mainKeyCounter -= 1
        End While

    End Sub

    ''' <summary>
    ''' Splits sourceValue into groups of varDelimiterSpace characters and joins them with
    ''' varDelimiter, adding nothing after the last group. The body reads the module fields, not the
    ''' insertedChar argument.
    ''' </summary>
    Private Function PatternedInsert(ByVal sourceValue As String, ByVal insertedChar As Char) As System.Text.StringBuilder

        ' you could always use a regular expression... but that would require another using section and another compilation section.
        If varDelimiterSpace <= 0 Then
            Throw New ArgumentException("Insert index must be a positive, non-zero number")
        End If
        'Handles invalid argument exceptions... you know the params will be well defined.
        On Error Resume Next

        Dim sBuilder As New System.Text.StringBuilder()

        ' Trace for "ABCDEFGHIJ" with group size 4 and "-": first pass appends "ABCD-" and leaves
        ' "EFGHIJ", second appends "EFGH-" and leaves "IJ". 2 is not greater than 4, so the loop
        ' stops and the result is "ABCD-EFGH-IJ". Because the test is strictly greater, "ABCDEFGH"
        ' gives "ABCD-EFGH" with no trailing separator.
        While (sourceValue.Length > varDelimiterSpace)

            sBuilder.Append(((From c In sourceValue Take varDelimiterSpace)).ToArray())

            sBuilder.Append(varDelimiter)

            sourceValue = sourceValue.Remove(0, varDelimiterSpace)

        End While

        ' The remaining tail, between one and varDelimiterSpace characters for non-empty input, is
        ' added without a separator after it.
        sBuilder.Append(sourceValue)

        Return sBuilder

    End Function

    ''' <summary>
    ''' Builds the same grouping as PatternedInsert with Substring and string concatenation. It
    ''' needs varDelimiterSpace greater than 0 and str longer than varDelimiterSpace.
    ''' </summary>
    Private Function sbNewApplyDelimiter(ByVal str As String) As String
        Dim j As Integer
        Dim i As Integer = varDelimiterSpace
        Dim sb As String = ""
        ' The bound Length - space - 1 keeps at least one character after each full group. For
        ' "ABCDEFGHIJ" and 4 the bound is 5, so k takes 0 and 4 and builds "ABCD-EFGH-". Then j is
        ' 4 and Substring(8) adds "IJ". For "ABCDEFGH" the bound is 3, so only k = 0 runs, and
        ' Substring(4) adds "EFGH", giving "ABCD-EFGH".
        For k As Integer = 0 To str.Length - varDelimiterSpace - 1 Step varDelimiterSpace
            sb &= str.Substring(k, varDelimiterSpace) & varDelimiter
            j = k
        Next
        sb &= str.Substring(j + varDelimiterSpace)
        Return sb
    End Function

    ''' <summary>
    ''' Delimits one key character by character. It returns strKey unchanged when varDelimiter is
    ''' empty, and "" when strKey is empty.
    ''' </summary>
    Public Function sbApplyDelimiters(ByVal strKey As String) As String

        Dim k As Integer = 1
        Dim s, keyLocal As String
        Dim m As Integer
        If varDelimiter = "" Then
            Return strKey
        End If
        keyLocal = strKey
        s = String.Empty
        For m = 0 To keyLocal.Length - 1
            s &= keyLocal(m)
            ' k counts characters in the current group starting at 1. For "ABCDEFGHIJ" with 4 and
            ' "-", "-" follows the 4th and 8th characters, giving "ABCD-EFGH-IJ". For "ABCDEFGH"
            ' the 8th character is the last, so Exit For stops a trailing "-". Since k starts at 1
            ' and only grows, a varDelimiterSpace of 0 or less never matches and no separator is
            ' added.
            If k = varDelimiterSpace Then
                If m = keyLocal.Length - 1 Then Exit For
                s &= varDelimiter
                k = 0
            End If
            k += 1
        Next

        Return s.ToString

    End Function

    ''' <summary>
    ''' Returns True when strKey is not yet in lst. ListBox.FindStringExact ignores case, so "abcd"
    ''' and "ABCD" count as the same key.
    ''' </summary>
    Public Function checkUnique(ByVal lst As ListBox, ByVal strKey As String) As Boolean

        Dim i As Integer

        i = lst.FindStringExact(strKey)

        If i <> ListBox.NoMatches Then
            ' Adding one mirrors the generation loops: a caller that decrements KeyCounter after
            ' each attempt ends up repeating this one.
            KeyCounter += 1
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Walks the radio buttons in the group's control order. The first checked button with a known
    ''' name sets varDelimiter and returns. Each unchecked or unknown radio button sets it to "", so
    ''' with nothing checked the result is no delimiter.
    ''' </summary>
    Public Sub sbGetDelimiter(ByVal grb As GroupBox)

        Dim ctrl As Control
        Dim rdo As New RadioButton()

        For Each ctrl In grb.Controls
            If TypeOf (ctrl) Is RadioButton Then
                rdo = CType(ctrl, RadioButton)
                If rdo.Name = "rdoDeliTab" And rdo.Checked Then
                    ' The tab option stores four space characters, not a tab character.
                    varDelimiter = "    "
                    Exit Sub
                ElseIf rdo.Name = "rdoDeliHypen" And rdo.Checked Then
                    varDelimiter = "-"
                    Exit Sub
                ElseIf rdo.Name = "rdoDeliComma" And rdo.Checked Then
                    varDelimiter = ","
                    Exit Sub
                ElseIf rdo.Name = "rdoDeliSlash" And rdo.Checked Then
                    varDelimiter = "/"
                    Exit Sub
                ElseIf rdo.Name = "rdoDeliNone" And rdo.Checked Then
                    varDelimiter = ""
                    Exit Sub
                Else
                    varDelimiter = ""
                End If

            End If
        Next ctrl

    End Sub

    ''' <summary>
    ''' Reads the key-type group into varKey and then the letter-case group into varCharr. If
    ''' nothing is checked in a group, the matching field keeps its previous value.
    ''' </summary>
    Public Sub sbGetCharacterType(ByVal grbK As GroupBox, ByVal grbC As GroupBox)

        Dim ctrl As New Control
        Dim rdo As New RadioButton
        Dim rdoC As New RadioButton
        For Each ctrl In grbK.Controls
            If TypeOf (ctrl) Is RadioButton Then
                rdo = CType(ctrl, RadioButton)
                If rdo.Name = "rdoAlbhabetic" And rdo.Checked Then
                    varKey = "Alpha"
                ElseIf rdo.Name = "rdoAlphaNumeric" And rdo.Checked Then
                    varKey = "AlphaNumeric"
                ElseIf rdo.Name = "rdoNumeric" And rdo.Checked Then
                    varKey = "Numeric"
                    ' Numeric keys have no letter case, so varCharr is set to "" to match the
                    ' Numeric branch of sbGetAllKeyChar, and the case group is not read at all.
                    varCharr = ""
                    Exit Sub
                End If
            End If
        Next ctrl

        ' Reached only for alphabetic or alphanumeric keys, since every other path either returned
        ' or left varKey unchanged. The first checked case button wins.
        For Each ctrl In grbC.Controls
            If TypeOf (ctrl) Is RadioButton Then
                rdoC = CType(ctrl, RadioButton)
                If rdoC.Name = "rdoUpper" And rdoC.Checked Then
                    varCharr = "Upper"
                    Exit Sub
                ElseIf rdoC.Name = "rdoLower" And rdoC.Checked Then
                    varCharr = "Lower"
                    Exit Sub
                ElseIf rdoC.Name = "rdoCombination" And rdoC.Checked Then
                    varCharr = "Combination"
                    Exit Sub
                End If
            End If
        Next ctrl

    End Sub

    ''' <summary>
    ''' Replaces the clipboard contents with strClipboard, the text of the last generated or
    ''' decrypted batch. Errors from the clipboard, such as another program holding it, are skipped
    ''' without a message.
    ''' </summary>
    Public Sub CopyListBoxToClipboard()
        On Error Resume Next
        Clipboard.Clear()
        Clipboard.SetDataObject(strClipboard)

    End Sub

    ''' <summary>
    ''' Writes every item of oLV to sFile as one line each, replacing any existing file. Any failure
    ''' is shown in a message box and not passed on.
    ''' </summary>
    Public Sub sbListviewToFile(ByVal oLV As ListBox, ByVal sFile As String)

        Dim fiFilename As System.IO.FileInfo

        Dim sName As String

        Try

            fiFilename = New System.IO.FileInfo(sFile)
            If fiFilename.Exists Then

                ' The existing file is deleted first because FileMode.CreateNew below throws
                ' IOException when the file is already there.
                fiFilename.Delete()

            End If

            ' DATA
            Using fs As New FileStream(sFile, FileMode.CreateNew, FileAccess.Write)
                Using sw As New StreamWriter(fs)
                    For Each sName In oLV.Items
                        sw.WriteLine(sName)
                    Next
                End Using
            End Using

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Returns sText with leading and trailing spaces removed.
    ''' </summary>
    Public Function DropChar(ByVal sText As String, Optional iCharToDrop As Integer = 1) As String

        Try


            Dim s As String
            s = Trim(LTrim(sText))
            Return s

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Writes tempLst to sFile as a one-column CSV, deleting any existing file first. The first
    ''' line is the header: Key in double quotes, then a comma. Each key is then encrypted with
    ''' EDkey and written as Base64. sbDecryptedFileDataToListview expects exactly this layout.
    ''' </summary>
    Public Sub sbEncryptedListviewToCSV(ByVal sFile As String, ByVal bIncludeHidden As Boolean, ByVal EDkey As String)

        Dim fiFilename As System.IO.FileInfo

        fiFilename = New System.IO.FileInfo(sFile)
        If fiFilename.Exists Then

            fiFilename.Delete()

        End If

        Dim fs As FileStream
        ' The file is opened before the Try, so a failure to create it goes to the caller instead
        ' of the message box below.
        fs = New FileStream(sFile, FileMode.CreateNew, FileAccess.Write)
        Dim s As StreamWriter
        s = New StreamWriter(fs)


        Try
            Dim strData As String = ""
            Dim strLine As String = ""

            Dim ed As New EncryptDecrypt()
            Dim sName As String
            Dim encrypted As Byte()
            Dim s1 As String
            Dim q As String = Chr(34)
            Dim r As String = Chr(34) & ","
            Dim w As String

            w = q & "Key" & r
            s.WriteLine(w)
            strData = strData + DropChar(w, 1) + vbNewLine
            ' DATA
            For Each sName In tempLst.Items
                encrypted = ed.Encryption(sName, EDkey)
                s1 = System.Convert.ToBase64String(encrypted)
                ' Base64 text contains no commas or double quotes, so wrapping it in quotes and
                ' adding a comma can be undone by the decrypt routine simply stripping those
                ' characters. A Base64 string made only of digits is written without quotes.
                w = IIf(IsNumeric(s1), s1 & ",", q & s1 & r)
                strLine = DropChar(w, 1)
                s.WriteLine(strLine)
            Next
            s.Flush()
            s.Close()
            fs.Close()
        Catch ex As Exception

            s.Flush()
            s.Close()
            fs.Close()

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reads a CSV written by sbEncryptedListviewToCSV. It checks the header, decrypts each
    ''' following line with Skey, fills tempLst and tempLstDth, and writes the keys to file.txt. It
    ''' then loads that file into strClipboard and updates the clipboard according to tempChkCB. Any
    ''' exception, including one raised while decrypting, shows the invalid-key message.
    ''' </summary>
    Public Sub sbDecryptedFileDataToListview(sFile As String, bIncludeHidden As Boolean, Skey As String)
        Dim FileStreamObj As FileStream = Nothing

        Try
            Dim counter As Integer
            'Create a FileStream with mode FileMode.Open 
            Dim eD As New EncryptDecrypt()
            FileStreamObj = New FileStream(sFile, FileMode.Open, FileAccess.Read)
            'Create first StreamReader object instance  
            Dim Reader As StreamReader = New StreamReader(FileStreamObj)
            'Create second StreamReader object instance 
            Dim Reader2 As StreamReader = New StreamReader(FileStreamObj)
            Reader.BaseStream.Seek(0, SeekOrigin.Begin)
            counter = -1
            Dim decrypted As String = ""
            Dim checkHeaderText As String = Chr(34) & "Key" & Chr(34)
            Reader2.BaseStream.Seek(0, SeekOrigin.Begin)
            'Create a FileStream with mode FileMode.Create
            Dim fsTemp As New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Create, FileAccess.Write)
            s = New StreamWriter(fsTemp)

            tempLst.Items.Clear()
            tempLstDth.Items.Clear()
            tempLst.BeginUpdate()
            tempLstDth.BeginUpdate()
            frmEncrypt.Hide()
            ' counter is -1 only for the first line, so only that line is checked as a header. An
            ' empty file skips the loop entirely: the lists stay cleared, strClipboard becomes "",
            ' and the clipboard is cleared or set to that empty text.
            While Reader2.Peek() > -1
                If counter = -1 Then
                    decrypted = Reader2.ReadLine()

                    ' A first line without the quoted Key header ends the import with the
                    ' cancellation message before anything is decrypted. The lists stay empty.
                    If decrypted.Contains(checkHeaderText) = False Then
                        tempLst.EndUpdate()
                        tempLstDth.EndUpdate()
                        Reader2.Close()
                        s.Close()
                        MsgBox(MSG_OperationCancelled)
                        Exit Sub
                    End If
                Else
                    decrypted = Reader2.ReadLine()
                    ' Removing commas and then quotes recovers the Base64 text exactly, because
                    ' Base64 uses neither character.
                    decrypted = decrypted.Replace(",", "")
                    decrypted = StripQuotes(decrypted)
                    decrypted = eD.Decryption(decrypted, Skey)
                    s.WriteLine(decrypted)
                    tempLst.Items.Add(decrypted)
                    tempLstDth.Items.Add(decrypted)
                End If
                counter = counter + 1
            End While

            tempLst.EndUpdate()
            tempLstDth.EndUpdate()
            Reader2.Close()
            Reader.Close()
            FileStreamObj.Close()
            s.Close()
            fs = New FileStream(appDataPath & "\AppFiles\file.txt", FileMode.Open, FileAccess.Read)
            objReader = New StreamReader(fs)
            strClipboard = objReader.ReadToEnd()
            objReader.Close()
            ' The clipboard is cleared in both branches, so an unchecked box leaves it empty
            ' instead of holding older content.
            If tempChkCB.Checked = True Then
                Clipboard.Clear()
                Clipboard.SetDataObject(strClipboard)
            Else
                Clipboard.Clear()
            End If
        Catch ex As Exception
            ' BeginUpdate was called before the loop, so EndUpdate is needed here as well; without
            ' it the lists would stay frozen and not repaint after a failure.
            tempLst.EndUpdate()
            tempLstDth.EndUpdate()
            If FileStreamObj IsNot Nothing Then FileStreamObj.Close()
            If s IsNot Nothing Then s.Close()
            MsgBox(MSG_Invalidkey)
        End Try

    End Sub

    ''' <summary>
    ''' Removes every double quote anywhere in the line, not just at the ends, then trims
    ''' whitespace; for example,   "ab"c"   becomes abc.
    ''' </summary>
    Private Function StripQuotes(ByVal InLine As String) As String

        Dim tempLine As String = InLine.Replace(Chr(34), "").Trim
        Return tempLine

    End Function

    ''' <summary>
    ''' Cuts the selected keys from lst. Two files are written in one pass: fileCB.txt holds
    ''' index+key lines for paste, and fileClipboard.txt holds bare keys for the clipboard text.
    ''' fileCB.txt is then copied to Undo.txt so sbUndo can put the keys back. With no selection
    ''' nothing changes, and later errors are skipped by On Error Resume Next.
    ''' </summary>
    Public Sub sbCut(ByVal lst As ListBox)
        On Error Resume Next
        If lst.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If

        strCOP = "Cut"

        Clipboard.Clear()


        Using undoWriter As New StreamWriter(appDataPath & "\AppFiles\fileCB.txt")
            Using cbWriter As New StreamWriter(appDataPath & "\AppFiles\fileClipboard.txt")
                Dim strItem As String
                keysCnt = 0
                For Each strItem In lst.SelectedItems
                    ' Each record is the item's current position, a plus sign and the key; for
                    ' example, key ABCD-EFGH at position 3 becomes "3+ABCD-EFGH". Readers split on
                    ' "+", so this relies on keys never containing "+", which holds for every pool
                    ' and delimiter in this module.
                    undoWriter.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
                    cbWriter.WriteLine(strItem)
                    keysCnt = keysCnt + 1
                Next
            End Using
        End Using
        'if undo file exists then delete undo file after that copy clipboard file to undo file
        If My.Computer.FileSystem.FileExists(appDataPath & "\AppFiles\Undo.txt") Then
            My.Computer.FileSystem.DeleteFile(appDataPath & "\AppFiles\Undo.txt")
        End If
        ' FileSystem.CopyFile without an overwrite flag fails when the target exists, so the old
        ' Undo.txt is deleted first.
        My.Computer.FileSystem.CopyFile(appDataPath & "\AppFiles\fileCB.txt", appDataPath & "\AppFiles\Undo.txt")
        Dim sr As New StreamReader(appDataPath & "\AppFiles\fileClipboard.txt")

        Using sr
            Clipboard.SetDataObject(sr.ReadToEnd)
        End Using

        lst.BeginUpdate()
        Dim j As Integer

        ' Removed from the highest selected index down: Mono does not shift the selected indices
        ' above a removed item.
        For j = lst.SelectedIndices.Count() - 1 To 0 Step -1
            ' This checks whether anything is still selected, so the loop stops once the selection
            ' is empty.
            If lst.SelectedIndex <> ListBox.NoMatches Then
                lst.Items.RemoveAt(lst.SelectedIndices(j))
            End If
        Next
        lst.EndUpdate()
        ' The undo controls are reached through the form's default instance, so they only affect
        ' that instance.
        frmQuavotoKeyGenerator.UndoToolStripButton.Enabled = True
        frmQuavotoKeyGenerator.UndoToolStripMenuItem.Enabled = True
        frmQuavotoKeyGenerator.cmsUndo.Enabled = True
    End Sub

    ''' <summary>
    ''' Same two files as sbCut, but the list is unchanged and Undo.txt is not touched. A later undo
    ''' therefore still reverses the last cut or delete, while strCOP "Copy" keeps sbUndo out of its
    ''' paste branch.
    ''' </summary>
    Public Sub sbCopy(ByVal lst As ListBox)
        On Error Resume Next
        If lst.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If

        strCOP = "Copy"

        Clipboard.Clear()
        Using undoWriter As New StreamWriter(appDataPath & "\AppFiles\fileCB.txt")
            Using cbWriter As New StreamWriter(appDataPath & "\AppFiles\fileClipboard.txt")
                Dim strItem As String
                keysCnt = 0
                For Each strItem In lst.SelectedItems
                    undoWriter.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
                    cbWriter.WriteLine(strItem)
                    keysCnt = keysCnt + 1
                Next
            End Using
        End Using
        Dim sr As New StreamReader(appDataPath & "\AppFiles\fileClipboard.txt")

        Using sr
            Clipboard.SetDataObject(sr.ReadToEnd)
        End Using

    End Sub

    ''' <summary>
    ''' Like sbCopy but over every item. The records hold positions 0 to Count - 1, and keysCnt ends
    ''' equal to the list's item count.
    ''' </summary>
    Public Sub sbCopyAll(ByVal lst As ListBox)
        On Error Resume Next
        If lst.Items.Count <= 0 Then
            Exit Sub
        End If

        strCOP = "CopyAll"

        Clipboard.Clear()

        Using undoWriter As New StreamWriter(appDataPath & "\AppFiles\fileCB.txt")
            Using cbWriter As New StreamWriter(appDataPath & "\AppFiles\fileClipboard.txt")
                Dim strItem As String
                keysCnt = 0
                For Each strItem In lst.Items
                    undoWriter.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
                    cbWriter.WriteLine(strItem)
                    keysCnt = keysCnt + 1
                Next
            End Using
        End Using

        Dim sr As New StreamReader(appDataPath & "\AppFiles\fileClipboard.txt")

        Using sr
            Clipboard.SetDataObject(sr.ReadToEnd)
        End Using

    End Sub

    ''' <summary>
    ''' Appends the key part of each fileCB.txt line to the end of lst and ignores the stored
    ''' positions. keysCnt keeps the count from the copy or cut that wrote the file, which is
    ''' exactly how many items sbUndo will remove from the end.
    ''' </summary>
    Public Sub sbPaste(ByVal lst As ListBox)
        On Error Resume Next
        strCOP = "Paste"

        Dim arr() As String
        Using undoReader As New StreamReader(appDataPath & "\AppFiles\fileCB.txt")

            Dim strLine As String = undoReader.ReadLine()
            Do Until strLine Is Nothing
                arr = strLine.Split(New Char() {"+"c})

                ' The key is the second piece of the split. A line with no "+" makes this index
                ' fail, and On Error Resume Next skips that line.
                lst.Items.Add(arr(1))

                lst.Refresh()

                strLine = undoReader.ReadLine()

            Loop
        End Using
        frmQuavotoKeyGenerator.UndoToolStripButton.Enabled = True
        frmQuavotoKeyGenerator.UndoToolStripMenuItem.Enabled = True
        frmQuavotoKeyGenerator.cmsUndo.Enabled = True

    End Sub

    ''' <summary>
    ''' Deletes the selected keys and records them in Undo.txt as index+key lines, truncating any
    ''' earlier record. fileCB.txt is left alone, so a paste after a delete still pastes the last
    ''' cut or copy.
    ''' </summary>
    Public Sub sbDelete(ByVal lst As ListBox)
        On Error Resume Next
        If lst.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If

        strCOP = "Delete"

        Clipboard.Clear()

        fs1 = New FileStream(appDataPath & "\AppFiles\Undo.txt", FileMode.Create, FileAccess.Write)
        sw = New StreamWriter(fs1)

        Dim strItem As String

        For Each strItem In lst.SelectedItems
            sw.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
        Next

        sw.Close()

        lst.BeginUpdate()
        Dim j As Integer

        For j = lst.SelectedIndices.Count() - 1 To 0 Step -1
            If lst.SelectedIndex <> ListBox.NoMatches Then
                lst.Items.RemoveAt(lst.SelectedIndices(j))
            End If
        Next
        lst.EndUpdate()
        frmQuavotoKeyGenerator.UndoToolStripButton.Enabled = True
        frmQuavotoKeyGenerator.UndoToolStripMenuItem.Enabled = True
        frmQuavotoKeyGenerator.cmsUndo.Enabled = True
    End Sub

    ''' <summary>
    ''' Reverses the last edit on lst. After a paste it removes keysCnt items from the end and
    ''' disables undo. After a cut or delete it re-inserts each Undo.txt record at its stored
    ''' position, selects it, and deletes Undo.txt. Errors, such as trying to remove more items than
    ''' the list holds, are skipped.
    ''' </summary>
    Public Sub sbUndo(ByVal lst As ListBox)
        On Error Resume Next
        If strCOP = "Paste" Then
            Dim a As Integer
            Dim a1 As Integer
            a1 = lst.Items.Count - 1
            ' The removal starts at the last index and moves down one each time; for example, with
            ' 10 items and keysCnt 3 it removes positions 9, 8 and 7.
            For a = 0 To keysCnt - 1
                lst.Items.RemoveAt(a1)
                a1 -= 1
            Next
            frmQuavotoKeyGenerator.UndoToolStripButton.Enabled = False
            frmQuavotoKeyGenerator.UndoToolStripMenuItem.Enabled = False
            frmQuavotoKeyGenerator.cmsUndo.Enabled = False
            Exit Sub
        Else
            strCOP = "Undo"
        End If


        lst.BeginUpdate()

        Using undoReader As New StreamReader(appDataPath & "\AppFiles\Undo.txt")
            Dim arr() As String
            Dim strLine As String = undoReader.ReadLine()


            ' Records are in ascending index order, so inserting them in file order rebuilds the
            ' old positions. Trace: A,B,C,D,E with B (1) and D (3) cut leaves A,C,E. Inserting B
            ' at 1 gives A,B,C,E, then D at 3 gives A,B,C,D,E.
            Do Until strLine Is Nothing
                arr = strLine.Split(New Char() {"+"c})

                lst.Items.Insert(Convert.ToInt32(arr(0)), arr(1))
                lst.SetSelected(Convert.ToInt32(arr(0)), True)

                strLine = undoReader.ReadLine()

            Loop
        End Using


        ' Removing the record means a second undo finds no Undo.txt to restore from.
        My.Computer.FileSystem.DeleteFile(appDataPath & "\AppFiles\Undo.txt")
        lst.EndUpdate()
        frmQuavotoKeyGenerator.UndoToolStripButton.Enabled = False
        frmQuavotoKeyGenerator.UndoToolStripMenuItem.Enabled = False
        frmQuavotoKeyGenerator.cmsUndo.Enabled = False

    End Sub

    ''' <summary>
    ''' Detached-list counterpart of sbCut, using the *Detached.txt files and keysCntDetached.
    ''' ToolStripMenuItem20 serves as its undo control and is enabled after the cut.
    ''' </summary>
    Public Sub sbCutDetached(ByVal lst As ListBox)
        On Error Resume Next
        If lst.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If

        Clipboard.Clear()

        Using undoWriter As New StreamWriter(appDataPath & "\AppFiles\fileCBDetached.txt")
            Using cbWriter As New StreamWriter(appDataPath & "\AppFiles\fileClipboardDetached.txt")
                Dim strItem As String
                keysCntDetached = 0
                For Each strItem In lst.SelectedItems
                    undoWriter.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
                    cbWriter.WriteLine(strItem)
                    keysCntDetached = keysCntDetached + 1
                Next
            End Using
        End Using
        'if undo file exists then delete undo file after that copy clipboard file to undo file
        If My.Computer.FileSystem.FileExists(appDataPath & "\AppFiles\UndoDetached.txt") Then
            My.Computer.FileSystem.DeleteFile(appDataPath & "\AppFiles\UndoDetached.txt")
        End If
        My.Computer.FileSystem.CopyFile(appDataPath & "\AppFiles\fileCBDetached.txt", appDataPath & "\AppFiles\UndoDetached.txt")
        Dim sr As New StreamReader(appDataPath & "\AppFiles\fileClipboardDetached.txt")

        Using sr
            Clipboard.SetDataObject(sr.ReadToEnd)
        End Using

        lst.BeginUpdate()
        Dim j As Integer

        For j = lst.SelectedIndices.Count() - 1 To 0 Step -1
            If lst.SelectedIndex <> ListBox.NoMatches Then
                lst.Items.RemoveAt(lst.SelectedIndices(j))
            End If
        Next
        lst.EndUpdate()
        strCOPDetached = "Cut"
        frmQuavotoKeyGenerator.ToolStripMenuItem20.Enabled = True
    End Sub

    ''' <summary>
    ''' Detached counterpart of sbCopyAll. Any strCOPDetached value other than "Paste" sends
    ''' sbUndoDetached to its restore branch.
    ''' </summary>
    Public Sub sbCopyAllDetached(ByVal lst As ListBox)
        On Error Resume Next
        If lst.Items.Count <= 0 Then
            Exit Sub
        End If

        Clipboard.Clear()


        Using undoWriter As New StreamWriter(appDataPath & "\AppFiles\fileCBDetached.txt")
            Using cbWriter As New StreamWriter(appDataPath & "\AppFiles\fileClipboardDetached.txt")
                Dim strItem As String
                keysCntDetached = 0
                For Each strItem In lst.Items
                    undoWriter.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
                    cbWriter.WriteLine(strItem)
                    keysCntDetached = keysCntDetached + 1
                Next
            End Using
        End Using

        Dim sr As New StreamReader(appDataPath & "\AppFiles\fileClipboardDetached.txt")

        Using sr
            Clipboard.SetDataObject(sr.ReadToEnd)
        End Using

        strCOPDetached = "Copy"

    End Sub

    ''' <summary>
    ''' Detached counterpart of sbCopy. It writes the same two detached files and leaves
    ''' UndoDetached.txt untouched.
    ''' </summary>
    Public Sub sbCopyDetached(ByVal lst As ListBox)
        On Error Resume Next

        If lst.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If

        Clipboard.Clear()

        Using undoWriter As New StreamWriter(appDataPath & "\AppFiles\fileCBDetached.txt")
            Using cbWriter As New StreamWriter(appDataPath & "\AppFiles\fileClipboardDetached.txt")
                Dim strItem As String
                keysCntDetached = 0
                For Each strItem In lst.SelectedItems
                    undoWriter.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
                    cbWriter.WriteLine(strItem)
                    keysCntDetached = keysCntDetached + 1
                Next
            End Using
        End Using

        Dim sr As New StreamReader(appDataPath & "\AppFiles\fileClipboardDetached.txt")

        Using sr
            Clipboard.SetDataObject(sr.ReadToEnd)
        End Using
        strCOPDetached = "CopyAll"

    End Sub

    ''' <summary>
    ''' Detached counterpart of sbPaste. It appends the keys from fileCBDetached.txt and marks the
    ''' operation so sbUndoDetached removes keysCntDetached items from the end.
    ''' </summary>
    Public Sub sbPasteDetached(ByVal lst As ListBox)
        On Error Resume Next
        Dim arr() As String

        Using undoReader As New StreamReader(appDataPath & "\AppFiles\fileCBDetached.txt")

            Dim strLine As String = undoReader.ReadLine()
            Do Until strLine Is Nothing
                arr = strLine.Split(New Char() {"+"c})

                lst.Items.Add(arr(1))

                lst.Refresh()

                strLine = undoReader.ReadLine()

            Loop
        End Using
        strCOPDetached = "Paste"
        frmQuavotoKeyGenerator.ToolStripMenuItem20.Enabled = True
    End Sub

    ''' <summary>
    ''' Detached counterpart of sbDelete. It records the removed keys in UndoDetached.txt, replacing
    ''' any earlier record.
    ''' </summary>
    Public Sub sbDeleteDetached(ByVal lst As ListBox)
        On Error Resume Next
        If lst.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If

        Clipboard.Clear()
        fs1 = New FileStream(appDataPath & "\AppFiles\UndoDetached.txt", FileMode.Create, FileAccess.Write)
        sw = New StreamWriter(fs1)

        Dim strItem As String

        For Each strItem In lst.SelectedItems
            sw.WriteLine(lst.Items.IndexOf(strItem) & "+" & strItem)
        Next
        sw.Close()
        lst.BeginUpdate()
        Dim j As Integer

        For j = lst.SelectedIndices.Count() - 1 To 0 Step -1
            If lst.SelectedIndex <> ListBox.NoMatches Then
                lst.Items.RemoveAt(lst.SelectedIndices(j))
            End If
        Next
        lst.EndUpdate()
        strCOPDetached = "Delete"
        frmQuavotoKeyGenerator.ToolStripMenuItem20.Enabled = True
    End Sub

    ''' <summary>
    ''' Detached counterpart of sbUndo. It either removes the last pasted batch or re-inserts the
    ''' recorded keys at their stored positions, then deletes UndoDetached.txt.
    ''' </summary>
    Public Sub sbUndoDetached(ByVal lst As ListBox)
        On Error Resume Next
        If strCOPDetached = "Paste" Then
            Dim a As Integer
            Dim a1 As Integer
            a1 = lst.Items.Count - 1
            For a = 0 To keysCntDetached - 1
                lst.Items.RemoveAt(a1)
                a1 -= 1
            Next
            frmQuavotoKeyGenerator.ToolStripMenuItem20.Enabled = False
            Exit Sub
        End If

        lst.BeginUpdate()

        Using undoReader As New StreamReader(appDataPath & "\AppFiles\UndoDetached.txt")
            Dim arr() As String
            Dim strLine As String = undoReader.ReadLine()


            Do Until strLine Is Nothing
                arr = strLine.Split(New Char() {"+"c})

                lst.Items.Insert(Convert.ToInt32(arr(0)), arr(1))
                lst.SetSelected(Convert.ToInt32(arr(0)), True)

                strLine = undoReader.ReadLine()

            Loop
        End Using
        My.Computer.FileSystem.DeleteFile(appDataPath & "\AppFiles\UndoDetached.txt")

        lst.EndUpdate()
        strCOPDetached = "Undo"
        frmQuavotoKeyGenerator.ToolStripMenuItem20.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies the running executable into appDataPath and creates three folders under
    ''' defaultDirectory: Settings, a hidden AppFiles, and MyEDS. It also creates each scratch file
    ''' if missing, so the first paste or undo finds a file to read. Only IOException is caught;
    ''' other failures such as access denied reach the caller.
    ''' </summary>
    Public Sub sbCreateAppFileFolder()
        Try
            ' Both branches end by copying. The existing copy is deleted first because
            ' FileSystem.CopyFile without an overwrite flag fails when the target exists.
            If Not My.Computer.FileSystem.FileExists(appDataPath & "\Quick Key Generator.exe") Then
                Call My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\" & "Quick Key Generator 1.0.exe", appDataPath & "\" & "Quick Key Generator.exe")
            Else
                Call My.Computer.FileSystem.DeleteFile(appDataPath & "\" & "Quick Key Generator.exe")
                Call My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\" & "Quick Key Generator 1.0.exe", appDataPath & "\" & "Quick Key Generator.exe")
            End If

            If Not System.IO.Directory.Exists(defaultDirectory & "\Settings") Then
                Dim di As New IO.DirectoryInfo(defaultDirectory & "\Settings")
                di.Create()
                ' Assigning Attributes replaces the folder's whole attribute set with the single
                ' value given here.
                di.Attributes = IO.FileAttributes.Archive
            End If
            If Not System.IO.Directory.Exists(defaultDirectory & "\AppFiles") Then
                Dim di As New IO.DirectoryInfo(defaultDirectory & "\AppFiles")
                di.Create()
                di.Attributes = IO.FileAttributes.Hidden
            End If
            If Not System.IO.Directory.Exists(defaultDirectory & "\MyEDS") Then
                Dim di As New IO.DirectoryInfo(defaultDirectory & "\MyEDS")
                di.Create()
                di.Attributes = IO.FileAttributes.Archive
            End If
            ' FileInfo.Create returns an open FileStream, so closing it at once releases the new
            ' empty file for the writers and readers that open it later.
            Dim afile As New IO.FileInfo(defaultDirectory & "\AppFiles\file.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
            afile = New IO.FileInfo(defaultDirectory & "\AppFiles\fileCB.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
            afile = New IO.FileInfo(defaultDirectory & "\AppFiles\fileCB1.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
            afile = New IO.FileInfo(defaultDirectory & "\AppFiles\fileCBDetached.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
            afile = New IO.FileInfo(defaultDirectory & "\AppFiles\fileClipboard.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
            afile = New IO.FileInfo(defaultDirectory & "\AppFiles\fileClipboardDetached.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
            afile = New IO.FileInfo(defaultDirectory & "\AppFiles\Undo.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
            afile = New IO.FileInfo(defaultDirectory & "\AppFiles\UndoDetached.txt")
            If Not afile.Exists Then
                afile.Create().Close()
            End If
        Catch ex As IO.IOException
            ' The message uses MSG as the caption, so it has no caption text until a culture has
            ' been applied.
            MessageBox.Show(MSG_OperationCancelled, MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when creating testfile.txt in appDataPath throws
    ''' UnauthorizedAccessException. Any other exception propagates to the caller. On success the
    ''' file is left in place, overwritten on the next call, and the Return inside the Using blocks
    ''' still closes both the writer and the stream.
    ''' </summary>
    Public Function checkIsNotAdmin() As Boolean
        Try
            Using fs As New FileStream(appDataPath & "\testfile.txt", FileMode.Create, FileAccess.Write)
                Using w As New StreamWriter(fs)
                    w.WriteLine("This is a testing string")
                    Return False
                End Using
            End Using

        Catch ex As UnauthorizedAccessException
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Queries WMI's Win32_BaseBoard class and returns the SerialNumber of the first instance
    ''' found, or an empty string when the query returns no instances. A null SerialNumber value
    ''' makes ToString throw.
    ''' </summary>
    Public Function GetMotherboardSerialNumber() As String
        Dim managementobjectsearcher As System.Management.ManagementObjectSearcher
        Dim mo As System.Management.ManagementObject

        managementobjectsearcher = New System.Management.ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")
        For Each mo In managementobjectsearcher.Get()
            Return mo.Properties.Item("SerialNumber").Value.ToString
        Next
        Return String.Empty
    End Function

End Module
