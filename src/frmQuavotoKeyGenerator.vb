' Declares the fields of a Windows Forms window: its menu items, menu separators, panels, labels,
' buttons, check boxes, radio buttons, combo boxes, list boxes, group boxes and text box as Friend
' WithEvents members, plus private state that lives as long as the form instance. The control
' fields are Nothing until something assigns them, so no handler should touch them before the form
' is built. The private counters, page values and prompt count start at zero and keep their values
' between event calls, so every method reading them sees whatever the last writer left. Each form
' instance builds its own LicenseValidator as it is constructed, and the smPinner slot stays empty
' until it is set.
Imports QlmLicenseLib.License
Imports QlmLicenseLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuavotoKeyGenerator
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls. WithEvents lets a method
    ''' with a Handles clause naming the field receive that control's events, and assigning a
    ''' different control to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem88 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem89 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem91 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Tool strip separators are visual dividers between menu entries, so adding or removing one
    ''' changes menu layout rather than command handling.
    ''' </summary>
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem92 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These panels, labels, buttons, check boxes, radio buttons, combo boxes and list boxes hold
    ''' the window's input and output controls; event handling for them comes through the same
    ''' WithEvents binding described above.
    ''' </summary>
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents lblKeyNumber As System.Windows.Forms.Label
    Friend WithEvents lblPlease As System.Windows.Forms.Label
    Friend WithEvents pnlOperation As System.Windows.Forms.Panel
    Friend WithEvents chkCopyClipBoard As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents chkDetachWindow As System.Windows.Forms.CheckBox
    Friend WithEvents grbKeys As System.Windows.Forms.GroupBox
    Friend WithEvents lstKeys As System.Windows.Forms.ListBox
    Friend WithEvents grbKeyType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAlphaNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAlbhabetic As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents grbKeyLength As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaxKeys1 As System.Windows.Forms.Label
    Friend WithEvents cmbKeyLength As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMaxKeys As System.Windows.Forms.Label
    Friend WithEvents txtNumberOfKeys As System.Windows.Forms.TextBox
    Friend WithEvents chkAllowDuplicate As System.Windows.Forms.CheckBox
    Friend WithEvents grbDelimiters As System.Windows.Forms.GroupBox
    Friend WithEvents grbDelimiterSpacing As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbDelimiterSpacing As System.Windows.Forms.ComboBox
    Friend WithEvents rdoDeliNone As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDeliComma As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDeliSlash As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDeliHypen As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDeliTab As System.Windows.Forms.RadioButton
    Friend WithEvents grbCharacterType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoCombination As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLower As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUpper As System.Windows.Forms.RadioButton
    Friend WithEvents pnlDetached As System.Windows.Forms.Panel
    Friend WithEvents pnlDrag As System.Windows.Forms.Panel
    Friend WithEvents lblDrag As System.Windows.Forms.Label
    Friend WithEvents lstDetached As System.Windows.Forms.ListBox
    Friend WithEvents mnuDKG As System.Windows.Forms.MenuStrip
    Friend WithEvents pnlCopy As System.Windows.Forms.Panel
    Friend WithEvents lblKeysAreSaving As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the MenuItem name, this field is typed as a ToolStripSeparator, so it has no text
    ''' command, checked state or drop-down items; the same holds for ToolStripMenuItem15 and
    ''' ToolStripMenuItem27 below.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContactSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PurchaseLicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RegisterQuickKeyGeneratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem470 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenDecryptFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AzerbaijaniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BasqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GeorgianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LatinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UrduToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem93 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator50 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Both default to 0 and persist between event calls; nothing in these declarations ties one to
    ''' the other, so any code that pairs them must keep them consistent itself.
    ''' </summary>
    Private page As Integer
    Private maxPage As Integer

    ''' <summary>
    ''' Form-level Integers default to 0. With Visual Basic's default overflow checking, arithmetic
    ''' that pushes them past 2,147,483,647 raises OverflowException instead of wrapping.
    ''' </summary>
    Private cntr As Integer
    Private ii As Integer
    ''' <summary>
    ''' A plain ListBox reference, not WithEvents, so Handles clauses never bind to whatever control
    ''' it holds; it is Nothing until assigned, and member access before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private lst As ListBox

    Private arCnt As Integer
    Private lp As Integer

    ''' <summary>
    ''' Kept as an Integer that starts at 0, so it holds its last assigned value until something
    ''' overwrites it.
    ''' </summary>
    Private dlgResult As Integer

    ''' <summary>
    ''' Holds no instance until assigned; calling a member through it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private _smPinner As smPinner

    ''' <summary>
    ''' The New initializer runs as the form instance is constructed, so this validator already
    ''' exists before any event handler runs, and each form gets its own validator.
    ''' </summary>
    Private objLicense As New LicenseValidator
    ''' <summary>
    ''' A Short counter starting at 0; with default overflow checking, incrementing it past 32,767
    ''' raises OverflowException.
    ''' </summary>
    Private savePromptCount As Short
End Class
