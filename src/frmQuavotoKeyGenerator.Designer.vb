Partial Class frmQuavotoKeyGenerator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuavotoKeyGenerator))
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveJobAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPrieveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenDecryptFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddLicenseKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.CContentForHelpInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContactSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.PurchaseLicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegisterQuickKeyGeneratorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.EncryptedFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDKG = New System.Windows.Forms.MenuStrip()
        Me.CultureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfrikaansToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlbanianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ArabicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem470 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.AzerbaijaniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.BasqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.BelarusianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripSeparator()
        Me.BulgarianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator()
        Me.Catalan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripSeparator()
        Me.Chinese = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem93 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.GeorgianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem65 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem66 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem67 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem68 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.LatinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem69 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem70 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem71 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem72 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem73 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem74 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem75 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem76 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem77 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem78 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem79 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem80 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem81 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem82 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem83 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem84 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem85 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem86 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem87 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem88 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.UrduToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem89 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem92 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.UndoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsListBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsCopySelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsCopyAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsListBox1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.dlgPrintPreview = New System.Windows.Forms.PrintPreviewDialog()
        Me.ToolStripMenuItem91 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlStatus = New System.Windows.Forms.Panel()
        Me.lblKeyNumber = New System.Windows.Forms.Label()
        Me.lblPlease = New System.Windows.Forms.Label()
        Me.pnlOperation = New System.Windows.Forms.Panel()
        Me.chkCopyClipBoard = New System.Windows.Forms.CheckBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.chkDetachWindow = New System.Windows.Forms.CheckBox()
        Me.grbKeys = New System.Windows.Forms.GroupBox()
        Me.lstKeys = New System.Windows.Forms.ListBox()
        Me.grbKeyType = New System.Windows.Forms.GroupBox()
        Me.rdoAlphaNumeric = New System.Windows.Forms.RadioButton()
        Me.rdoAlbhabetic = New System.Windows.Forms.RadioButton()
        Me.rdoNumeric = New System.Windows.Forms.RadioButton()
        Me.grbKeyLength = New System.Windows.Forms.GroupBox()
        Me.lblMaxKeys1 = New System.Windows.Forms.Label()
        Me.cmbKeyLength = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMaxKeys = New System.Windows.Forms.Label()
        Me.txtNumberOfKeys = New System.Windows.Forms.TextBox()
        Me.chkAllowDuplicate = New System.Windows.Forms.CheckBox()
        Me.grbDelimiters = New System.Windows.Forms.GroupBox()
        Me.grbDelimiterSpacing = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbDelimiterSpacing = New System.Windows.Forms.ComboBox()
        Me.rdoDeliNone = New System.Windows.Forms.RadioButton()
        Me.rdoDeliComma = New System.Windows.Forms.RadioButton()
        Me.rdoDeliSlash = New System.Windows.Forms.RadioButton()
        Me.rdoDeliHypen = New System.Windows.Forms.RadioButton()
        Me.rdoDeliTab = New System.Windows.Forms.RadioButton()
        Me.grbCharacterType = New System.Windows.Forms.GroupBox()
        Me.rdoCombination = New System.Windows.Forms.RadioButton()
        Me.rdoLower = New System.Windows.Forms.RadioButton()
        Me.rdoUpper = New System.Windows.Forms.RadioButton()
        Me.pnlDetached = New System.Windows.Forms.Panel()
        Me.pnlDrag = New System.Windows.Forms.Panel()
        Me.lblDrag = New System.Windows.Forms.Label()
        Me.lstDetached = New System.Windows.Forms.ListBox()
        Me.pnlCopy = New System.Windows.Forms.Panel()
        Me.lblKeysAreSaving = New System.Windows.Forms.Label()
        Me.mnuDKG.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.cmsListBox.SuspendLayout()
        Me.cmsListBox1.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.pnlOperation.SuspendLayout()
        Me.grbKeys.SuspendLayout()
        Me.grbKeyType.SuspendLayout()
        Me.grbKeyLength.SuspendLayout()
        Me.grbDelimiters.SuspendLayout()
        Me.grbDelimiterSpacing.SuspendLayout()
        Me.grbCharacterType.SuspendLayout()
        Me.pnlDetached.SuspendLayout()
        Me.pnlDrag.SuspendLayout()
        Me.pnlCopy.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripMenuItem5, Me.SaveAsToolStripMenuItem, Me.ToolStripMenuItem3, Me.LoadSettingsToolStripMenuItem, Me.ToolStripMenuItem14, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem4, Me.PrintPrieveToolStripMenuItem, Me.ToolStripMenuItem9, Me.OpenDecryptFileToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveFileAsToolStripMenuItem, Me.ToolStripMenuItem12, Me.SaveJobAsToolStripMenuItem, Me.ToolStripMenuItem1, Me.SettingsAsToolStripMenuItem})
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        '
        'SaveFileAsToolStripMenuItem
        '
        Me.SaveFileAsToolStripMenuItem.Name = "SaveFileAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveFileAsToolStripMenuItem, "SaveFileAsToolStripMenuItem")
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        resources.ApplyResources(Me.ToolStripMenuItem12, "ToolStripMenuItem12")
        '
        'SaveJobAsToolStripMenuItem
        '
        Me.SaveJobAsToolStripMenuItem.Name = "SaveJobAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveJobAsToolStripMenuItem, "SaveJobAsToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'SettingsAsToolStripMenuItem
        '
        Me.SettingsAsToolStripMenuItem.Name = "SettingsAsToolStripMenuItem"
        resources.ApplyResources(Me.SettingsAsToolStripMenuItem, "SettingsAsToolStripMenuItem")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'LoadSettingsToolStripMenuItem
        '
        Me.LoadSettingsToolStripMenuItem.Name = "LoadSettingsToolStripMenuItem"
        resources.ApplyResources(Me.LoadSettingsToolStripMenuItem, "LoadSettingsToolStripMenuItem")
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        resources.ApplyResources(Me.ToolStripMenuItem14, "ToolStripMenuItem14")
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'PrintPrieveToolStripMenuItem
        '
        Me.PrintPrieveToolStripMenuItem.Name = "PrintPrieveToolStripMenuItem"
        resources.ApplyResources(Me.PrintPrieveToolStripMenuItem, "PrintPrieveToolStripMenuItem")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'OpenDecryptFileToolStripMenuItem
        '
        Me.OpenDecryptFileToolStripMenuItem.Name = "OpenDecryptFileToolStripMenuItem"
        resources.ApplyResources(Me.OpenDecryptFileToolStripMenuItem, "OpenDecryptFileToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripMenuItem16, Me.CutToolStripMenuItem, Me.ToolStripMenuItem17, Me.CopyToolStripMenuItem, Me.ToolStripMenuItem7, Me.CopyAllToolStripMenuItem, Me.ToolStripMenuItem13, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem18, Me.DeleteToolStripMenuItem, Me.ToolStripMenuItem19, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        resources.ApplyResources(Me.EditToolStripMenuItem, "EditToolStripMenuItem")
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        resources.ApplyResources(Me.UndoToolStripMenuItem, "UndoToolStripMenuItem")
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        resources.ApplyResources(Me.ToolStripMenuItem16, "ToolStripMenuItem16")
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        resources.ApplyResources(Me.CutToolStripMenuItem, "CutToolStripMenuItem")
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        resources.ApplyResources(Me.ToolStripMenuItem17, "ToolStripMenuItem17")
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        resources.ApplyResources(Me.CopyToolStripMenuItem, "CopyToolStripMenuItem")
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'CopyAllToolStripMenuItem
        '
        Me.CopyAllToolStripMenuItem.Name = "CopyAllToolStripMenuItem"
        resources.ApplyResources(Me.CopyAllToolStripMenuItem, "CopyAllToolStripMenuItem")
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        resources.ApplyResources(Me.ToolStripMenuItem13, "ToolStripMenuItem13")
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        resources.ApplyResources(Me.PasteToolStripMenuItem, "PasteToolStripMenuItem")
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        resources.ApplyResources(Me.ToolStripMenuItem18, "ToolStripMenuItem18")
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        resources.ApplyResources(Me.DeleteToolStripMenuItem, "DeleteToolStripMenuItem")
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        resources.ApplyResources(Me.ToolStripMenuItem19, "ToolStripMenuItem19")
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        resources.ApplyResources(Me.SelectAllToolStripMenuItem, "SelectAllToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripMenuItem6, Me.AddLicenseKeyToolStripMenuItem, Me.ToolStripMenuItem8, Me.CContentForHelpInfoToolStripMenuItem, Me.ToolStripMenuItem2, Me.ContactSupportToolStripMenuItem, Me.ToolStripMenuItem15, Me.PurchaseLicenseToolStripMenuItem, Me.ToolStripMenuItem27, Me.RegisterQuickKeyGeneratorToolStripMenuItem, Me.ToolStripSeparator44, Me.CheckForUpdateToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'AddLicenseKeyToolStripMenuItem
        '
        Me.AddLicenseKeyToolStripMenuItem.Name = "AddLicenseKeyToolStripMenuItem"
        resources.ApplyResources(Me.AddLicenseKeyToolStripMenuItem, "AddLicenseKeyToolStripMenuItem")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'CContentForHelpInfoToolStripMenuItem
        '
        Me.CContentForHelpInfoToolStripMenuItem.Name = "CContentForHelpInfoToolStripMenuItem"
        resources.ApplyResources(Me.CContentForHelpInfoToolStripMenuItem, "CContentForHelpInfoToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ContactSupportToolStripMenuItem
        '
        Me.ContactSupportToolStripMenuItem.Name = "ContactSupportToolStripMenuItem"
        resources.ApplyResources(Me.ContactSupportToolStripMenuItem, "ContactSupportToolStripMenuItem")
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        resources.ApplyResources(Me.ToolStripMenuItem15, "ToolStripMenuItem15")
        '
        'PurchaseLicenseToolStripMenuItem
        '
        Me.PurchaseLicenseToolStripMenuItem.Name = "PurchaseLicenseToolStripMenuItem"
        resources.ApplyResources(Me.PurchaseLicenseToolStripMenuItem, "PurchaseLicenseToolStripMenuItem")
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        resources.ApplyResources(Me.ToolStripMenuItem27, "ToolStripMenuItem27")
        '
        'RegisterQuickKeyGeneratorToolStripMenuItem
        '
        Me.RegisterQuickKeyGeneratorToolStripMenuItem.Name = "RegisterQuickKeyGeneratorToolStripMenuItem"
        resources.ApplyResources(Me.RegisterQuickKeyGeneratorToolStripMenuItem, "RegisterQuickKeyGeneratorToolStripMenuItem")
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        resources.ApplyResources(Me.ToolStripSeparator44, "ToolStripSeparator44")
        '
        'CheckForUpdateToolStripMenuItem
        '
        Me.CheckForUpdateToolStripMenuItem.Name = "CheckForUpdateToolStripMenuItem"
        resources.ApplyResources(Me.CheckForUpdateToolStripMenuItem, "CheckForUpdateToolStripMenuItem")
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodeToolStripMenuItem, Me.ToolStripMenuItem10, Me.DatabaseToolStripMenuItem, Me.ToolStripMenuItem11, Me.EncryptedFileToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        resources.ApplyResources(Me.ExportToolStripMenuItem, "ExportToolStripMenuItem")
        '
        'CodeToolStripMenuItem
        '
        Me.CodeToolStripMenuItem.Name = "CodeToolStripMenuItem"
        resources.ApplyResources(Me.CodeToolStripMenuItem, "CodeToolStripMenuItem")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        resources.ApplyResources(Me.DatabaseToolStripMenuItem, "DatabaseToolStripMenuItem")
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        resources.ApplyResources(Me.ToolStripMenuItem11, "ToolStripMenuItem11")
        '
        'EncryptedFileToolStripMenuItem
        '
        Me.EncryptedFileToolStripMenuItem.Name = "EncryptedFileToolStripMenuItem"
        resources.ApplyResources(Me.EncryptedFileToolStripMenuItem, "EncryptedFileToolStripMenuItem")
        '
        'mnuDKG
        '
        resources.ApplyResources(Me.mnuDKG, "mnuDKG")
        Me.mnuDKG.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.mnuDKG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ExportToolStripMenuItem, Me.CultureToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.mnuDKG.Name = "mnuDKG"
        Me.mnuDKG.Stretch = False
        '
        'CultureToolStripMenuItem
        '
        Me.CultureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfrikaansToolStripMenuItem1, Me.ToolStripMenuItem28, Me.AlbanianToolStripMenuItem, Me.ToolStripMenuItem29, Me.ArabicToolStripMenuItem, Me.ToolStripMenuItem30, Me.ToolStripMenuItem470, Me.ToolStripSeparator45, Me.AzerbaijaniToolStripMenuItem, Me.ToolStripSeparator46, Me.BasqueToolStripMenuItem, Me.ToolStripSeparator42, Me.BelarusianToolStripMenuItem, Me.ToolStripMenuItem31, Me.BulgarianToolStripMenuItem, Me.ToolStripMenuItem32, Me.Catalan, Me.ToolStripMenuItem34, Me.Chinese, Me.ToolStripMenuItem36, Me.ToolStripMenuItem93, Me.ToolStripSeparator50, Me.ToolStripMenuItem37, Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem40, Me.ToolStripMenuItem41, Me.ToolStripMenuItem42, Me.ToolStripMenuItem43, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem48, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51, Me.ToolStripMenuItem52, Me.ToolStripMenuItem53, Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.ToolStripSeparator47, Me.GeorgianToolStripMenuItem, Me.ToolStripMenuItem58, Me.ToolStripMenuItem59, Me.ToolStripMenuItem60, Me.ToolStripMenuItem61, Me.ToolStripMenuItem45, Me.ToolStripMenuItem63, Me.ToolStripSeparator11, Me.ToolStripMenuItem33, Me.ToolStripSeparator12, Me.ToolStripMenuItem35, Me.ToolStripSeparator13, Me.ToolStripMenuItem44, Me.ToolStripSeparator14, Me.ToolStripMenuItem62, Me.ToolStripSeparator15, Me.ToolStripMenuItem64, Me.ToolStripSeparator16, Me.ToolStripMenuItem65, Me.ToolStripSeparator17, Me.ToolStripMenuItem66, Me.ToolStripSeparator18, Me.ToolStripMenuItem67, Me.ToolStripSeparator21, Me.ToolStripMenuItem68, Me.ToolStripSeparator48, Me.LatinToolStripMenuItem, Me.ToolStripSeparator19, Me.ToolStripMenuItem69, Me.ToolStripSeparator20, Me.ToolStripMenuItem70, Me.ToolStripSeparator22, Me.ToolStripMenuItem71, Me.ToolStripSeparator23, Me.ToolStripMenuItem72, Me.ToolStripSeparator26, Me.ToolStripMenuItem73, Me.ToolStripSeparator25, Me.ToolStripMenuItem74, Me.ToolStripSeparator27, Me.ToolStripMenuItem75, Me.ToolStripSeparator28, Me.ToolStripMenuItem76, Me.ToolStripSeparator29, Me.ToolStripMenuItem77, Me.ToolStripSeparator30, Me.ToolStripMenuItem78, Me.ToolStripSeparator31, Me.ToolStripMenuItem79, Me.ToolStripSeparator32, Me.ToolStripMenuItem80, Me.ToolStripSeparator33, Me.ToolStripMenuItem81, Me.ToolStripSeparator34, Me.ToolStripMenuItem82, Me.ToolStripSeparator35, Me.ToolStripMenuItem83, Me.ToolStripSeparator36, Me.ToolStripMenuItem84, Me.ToolStripSeparator37, Me.ToolStripMenuItem85, Me.ToolStripSeparator38, Me.ToolStripMenuItem86, Me.ToolStripSeparator39, Me.ToolStripMenuItem87, Me.ToolStripSeparator40, Me.ToolStripMenuItem88, Me.ToolStripSeparator41, Me.UrduToolStripMenuItem, Me.ToolStripSeparator49, Me.ToolStripMenuItem89, Me.ToolStripSeparator43, Me.ToolStripMenuItem90, Me.ToolStripSeparator24, Me.ToolStripMenuItem92})
        Me.CultureToolStripMenuItem.Name = "CultureToolStripMenuItem"
        resources.ApplyResources(Me.CultureToolStripMenuItem, "CultureToolStripMenuItem")
        '
        'AfrikaansToolStripMenuItem1
        '
        Me.AfrikaansToolStripMenuItem1.Image = My.Resources.Resources.Afrikaans
        Me.AfrikaansToolStripMenuItem1.Name = "AfrikaansToolStripMenuItem1"
        resources.ApplyResources(Me.AfrikaansToolStripMenuItem1, "AfrikaansToolStripMenuItem1")
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        resources.ApplyResources(Me.ToolStripMenuItem28, "ToolStripMenuItem28")
        '
        'AlbanianToolStripMenuItem
        '
        Me.AlbanianToolStripMenuItem.Image = My.Resources.Resources.Albanian
        Me.AlbanianToolStripMenuItem.Name = "AlbanianToolStripMenuItem"
        resources.ApplyResources(Me.AlbanianToolStripMenuItem, "AlbanianToolStripMenuItem")
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        resources.ApplyResources(Me.ToolStripMenuItem29, "ToolStripMenuItem29")
        '
        'ArabicToolStripMenuItem
        '
        Me.ArabicToolStripMenuItem.Image = My.Resources.Resources.Arabic
        Me.ArabicToolStripMenuItem.Name = "ArabicToolStripMenuItem"
        resources.ApplyResources(Me.ArabicToolStripMenuItem, "ArabicToolStripMenuItem")
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        resources.ApplyResources(Me.ToolStripMenuItem30, "ToolStripMenuItem30")
        '
        'ToolStripMenuItem470
        '
        Me.ToolStripMenuItem470.Image = My.Resources.Resources.Armenian
        Me.ToolStripMenuItem470.Name = "ToolStripMenuItem470"
        resources.ApplyResources(Me.ToolStripMenuItem470, "ToolStripMenuItem470")
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        resources.ApplyResources(Me.ToolStripSeparator45, "ToolStripSeparator45")
        '
        'AzerbaijaniToolStripMenuItem
        '
        Me.AzerbaijaniToolStripMenuItem.Image = My.Resources.Resources.Azerbaijani
        Me.AzerbaijaniToolStripMenuItem.Name = "AzerbaijaniToolStripMenuItem"
        resources.ApplyResources(Me.AzerbaijaniToolStripMenuItem, "AzerbaijaniToolStripMenuItem")
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        resources.ApplyResources(Me.ToolStripSeparator46, "ToolStripSeparator46")
        '
        'BasqueToolStripMenuItem
        '
        Me.BasqueToolStripMenuItem.Image = My.Resources.Resources.Basque
        Me.BasqueToolStripMenuItem.Name = "BasqueToolStripMenuItem"
        resources.ApplyResources(Me.BasqueToolStripMenuItem, "BasqueToolStripMenuItem")
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        resources.ApplyResources(Me.ToolStripSeparator42, "ToolStripSeparator42")
        '
        'BelarusianToolStripMenuItem
        '
        Me.BelarusianToolStripMenuItem.Image = My.Resources.Resources.Belarusian
        Me.BelarusianToolStripMenuItem.Name = "BelarusianToolStripMenuItem"
        resources.ApplyResources(Me.BelarusianToolStripMenuItem, "BelarusianToolStripMenuItem")
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        resources.ApplyResources(Me.ToolStripMenuItem31, "ToolStripMenuItem31")
        '
        'BulgarianToolStripMenuItem
        '
        Me.BulgarianToolStripMenuItem.Image = My.Resources.Resources.Bulgarian
        Me.BulgarianToolStripMenuItem.Name = "BulgarianToolStripMenuItem"
        resources.ApplyResources(Me.BulgarianToolStripMenuItem, "BulgarianToolStripMenuItem")
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        resources.ApplyResources(Me.ToolStripMenuItem32, "ToolStripMenuItem32")
        '
        'Catalan
        '
        Me.Catalan.Checked = True
        Me.Catalan.CheckOnClick = True
        Me.Catalan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Catalan.Image = My.Resources.Resources.Catalan
        Me.Catalan.Name = "Catalan"
        resources.ApplyResources(Me.Catalan, "Catalan")
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        resources.ApplyResources(Me.ToolStripMenuItem34, "ToolStripMenuItem34")
        '
        'Chinese
        '
        Me.Chinese.Image = My.Resources.Resources.Chinese
        Me.Chinese.Name = "Chinese"
        resources.ApplyResources(Me.Chinese, "Chinese")
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        resources.ApplyResources(Me.ToolStripMenuItem36, "ToolStripMenuItem36")
        '
        'ToolStripMenuItem93
        '
        Me.ToolStripMenuItem93.Image = My.Resources.Resources.Chinese
        Me.ToolStripMenuItem93.Name = "ToolStripMenuItem93"
        resources.ApplyResources(Me.ToolStripMenuItem93, "ToolStripMenuItem93")
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        resources.ApplyResources(Me.ToolStripSeparator50, "ToolStripSeparator50")
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = My.Resources.Resources.Croatian
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        resources.ApplyResources(Me.ToolStripMenuItem37, "ToolStripMenuItem37")
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        resources.ApplyResources(Me.ToolStripMenuItem38, "ToolStripMenuItem38")
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Image = My.Resources.Resources.Czech
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        resources.ApplyResources(Me.ToolStripMenuItem39, "ToolStripMenuItem39")
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        resources.ApplyResources(Me.ToolStripMenuItem40, "ToolStripMenuItem40")
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Image = My.Resources.Resources.Danish
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        resources.ApplyResources(Me.ToolStripMenuItem41, "ToolStripMenuItem41")
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        resources.ApplyResources(Me.ToolStripMenuItem42, "ToolStripMenuItem42")
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Image = My.Resources.Resources.Dutch
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        resources.ApplyResources(Me.ToolStripMenuItem43, "ToolStripMenuItem43")
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        resources.ApplyResources(Me.ToolStripMenuItem46, "ToolStripMenuItem46")
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = My.Resources.Resources.EnglishA
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        resources.ApplyResources(Me.ToolStripMenuItem47, "ToolStripMenuItem47")
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        resources.ApplyResources(Me.ToolStripMenuItem48, "ToolStripMenuItem48")
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = My.Resources.Resources.Estonian
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        resources.ApplyResources(Me.ToolStripMenuItem49, "ToolStripMenuItem49")
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        resources.ApplyResources(Me.ToolStripMenuItem50, "ToolStripMenuItem50")
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = My.Resources.Resources.Filipino
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        resources.ApplyResources(Me.ToolStripMenuItem51, "ToolStripMenuItem51")
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        resources.ApplyResources(Me.ToolStripMenuItem52, "ToolStripMenuItem52")
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Image = My.Resources.Resources.Finnish
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        resources.ApplyResources(Me.ToolStripMenuItem53, "ToolStripMenuItem53")
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        resources.ApplyResources(Me.ToolStripMenuItem54, "ToolStripMenuItem54")
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = My.Resources.Resources.French
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        resources.ApplyResources(Me.ToolStripMenuItem55, "ToolStripMenuItem55")
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        resources.ApplyResources(Me.ToolStripMenuItem56, "ToolStripMenuItem56")
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Image = My.Resources.Resources.Galician
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        resources.ApplyResources(Me.ToolStripMenuItem57, "ToolStripMenuItem57")
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        resources.ApplyResources(Me.ToolStripSeparator47, "ToolStripSeparator47")
        '
        'GeorgianToolStripMenuItem
        '
        Me.GeorgianToolStripMenuItem.Image = My.Resources.Resources.Georgian
        Me.GeorgianToolStripMenuItem.Name = "GeorgianToolStripMenuItem"
        resources.ApplyResources(Me.GeorgianToolStripMenuItem, "GeorgianToolStripMenuItem")
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        resources.ApplyResources(Me.ToolStripMenuItem58, "ToolStripMenuItem58")
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Image = My.Resources.Resources.German
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        resources.ApplyResources(Me.ToolStripMenuItem59, "ToolStripMenuItem59")
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        resources.ApplyResources(Me.ToolStripMenuItem60, "ToolStripMenuItem60")
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Image = My.Resources.Resources.Greek
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        resources.ApplyResources(Me.ToolStripMenuItem61, "ToolStripMenuItem61")
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        resources.ApplyResources(Me.ToolStripMenuItem45, "ToolStripMenuItem45")
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Image = My.Resources.Resources.Haitian_Creole
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        resources.ApplyResources(Me.ToolStripMenuItem63, "ToolStripMenuItem63")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = My.Resources.Resources.Hebrew
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        resources.ApplyResources(Me.ToolStripMenuItem33, "ToolStripMenuItem33")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Image = My.Resources.Resources.Hindi
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        resources.ApplyResources(Me.ToolStripMenuItem35, "ToolStripMenuItem35")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Image = My.Resources.Resources.Hungarian
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        resources.ApplyResources(Me.ToolStripMenuItem44, "ToolStripMenuItem44")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Image = My.Resources.Resources.Icelandic
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        resources.ApplyResources(Me.ToolStripMenuItem62, "ToolStripMenuItem62")
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Image = My.Resources.Resources.Indonesian
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        resources.ApplyResources(Me.ToolStripMenuItem64, "ToolStripMenuItem64")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Image = My.Resources.Resources.Irish
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        resources.ApplyResources(Me.ToolStripMenuItem65, "ToolStripMenuItem65")
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Image = My.Resources.Resources.Italian
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        resources.ApplyResources(Me.ToolStripMenuItem66, "ToolStripMenuItem66")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Image = My.Resources.Resources.Japanese
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        resources.ApplyResources(Me.ToolStripMenuItem67, "ToolStripMenuItem67")
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        resources.ApplyResources(Me.ToolStripSeparator21, "ToolStripSeparator21")
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Image = My.Resources.Resources.Korean
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        resources.ApplyResources(Me.ToolStripMenuItem68, "ToolStripMenuItem68")
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        resources.ApplyResources(Me.ToolStripSeparator48, "ToolStripSeparator48")
        '
        'LatinToolStripMenuItem
        '
        Me.LatinToolStripMenuItem.Image = My.Resources.Resources.Italian
        Me.LatinToolStripMenuItem.Name = "LatinToolStripMenuItem"
        resources.ApplyResources(Me.LatinToolStripMenuItem, "LatinToolStripMenuItem")
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Image = My.Resources.Resources.Latvian
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        resources.ApplyResources(Me.ToolStripMenuItem69, "ToolStripMenuItem69")
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Image = My.Resources.Resources.Lithuanian
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        resources.ApplyResources(Me.ToolStripMenuItem70, "ToolStripMenuItem70")
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        resources.ApplyResources(Me.ToolStripSeparator22, "ToolStripSeparator22")
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Image = My.Resources.Resources.Macedonian
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        resources.ApplyResources(Me.ToolStripMenuItem71, "ToolStripMenuItem71")
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        resources.ApplyResources(Me.ToolStripSeparator23, "ToolStripSeparator23")
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Image = My.Resources.Resources.Malay
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        resources.ApplyResources(Me.ToolStripMenuItem72, "ToolStripMenuItem72")
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        resources.ApplyResources(Me.ToolStripSeparator26, "ToolStripSeparator26")
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.Image = My.Resources.Resources.Maltese
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        resources.ApplyResources(Me.ToolStripMenuItem73, "ToolStripMenuItem73")
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        resources.ApplyResources(Me.ToolStripSeparator25, "ToolStripSeparator25")
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Image = My.Resources.Resources.Norwegian
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        resources.ApplyResources(Me.ToolStripMenuItem74, "ToolStripMenuItem74")
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        resources.ApplyResources(Me.ToolStripSeparator27, "ToolStripSeparator27")
        '
        'ToolStripMenuItem75
        '
        Me.ToolStripMenuItem75.Image = My.Resources.Resources.Persian
        Me.ToolStripMenuItem75.Name = "ToolStripMenuItem75"
        resources.ApplyResources(Me.ToolStripMenuItem75, "ToolStripMenuItem75")
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        resources.ApplyResources(Me.ToolStripSeparator28, "ToolStripSeparator28")
        '
        'ToolStripMenuItem76
        '
        Me.ToolStripMenuItem76.Image = My.Resources.Resources.Polish
        Me.ToolStripMenuItem76.Name = "ToolStripMenuItem76"
        resources.ApplyResources(Me.ToolStripMenuItem76, "ToolStripMenuItem76")
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        resources.ApplyResources(Me.ToolStripSeparator29, "ToolStripSeparator29")
        '
        'ToolStripMenuItem77
        '
        Me.ToolStripMenuItem77.Image = My.Resources.Resources.Portuguese
        Me.ToolStripMenuItem77.Name = "ToolStripMenuItem77"
        resources.ApplyResources(Me.ToolStripMenuItem77, "ToolStripMenuItem77")
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        resources.ApplyResources(Me.ToolStripSeparator30, "ToolStripSeparator30")
        '
        'ToolStripMenuItem78
        '
        Me.ToolStripMenuItem78.Image = My.Resources.Resources.Romanian
        Me.ToolStripMenuItem78.Name = "ToolStripMenuItem78"
        resources.ApplyResources(Me.ToolStripMenuItem78, "ToolStripMenuItem78")
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        resources.ApplyResources(Me.ToolStripSeparator31, "ToolStripSeparator31")
        '
        'ToolStripMenuItem79
        '
        Me.ToolStripMenuItem79.Image = My.Resources.Resources.Russian
        Me.ToolStripMenuItem79.Name = "ToolStripMenuItem79"
        resources.ApplyResources(Me.ToolStripMenuItem79, "ToolStripMenuItem79")
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        resources.ApplyResources(Me.ToolStripSeparator32, "ToolStripSeparator32")
        '
        'ToolStripMenuItem80
        '
        Me.ToolStripMenuItem80.Image = My.Resources.Resources.Serbian
        Me.ToolStripMenuItem80.Name = "ToolStripMenuItem80"
        resources.ApplyResources(Me.ToolStripMenuItem80, "ToolStripMenuItem80")
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        resources.ApplyResources(Me.ToolStripSeparator33, "ToolStripSeparator33")
        '
        'ToolStripMenuItem81
        '
        Me.ToolStripMenuItem81.Image = My.Resources.Resources.Slovak
        Me.ToolStripMenuItem81.Name = "ToolStripMenuItem81"
        resources.ApplyResources(Me.ToolStripMenuItem81, "ToolStripMenuItem81")
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        resources.ApplyResources(Me.ToolStripSeparator34, "ToolStripSeparator34")
        '
        'ToolStripMenuItem82
        '
        Me.ToolStripMenuItem82.Image = My.Resources.Resources.Slovenian
        Me.ToolStripMenuItem82.Name = "ToolStripMenuItem82"
        resources.ApplyResources(Me.ToolStripMenuItem82, "ToolStripMenuItem82")
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        resources.ApplyResources(Me.ToolStripSeparator35, "ToolStripSeparator35")
        '
        'ToolStripMenuItem83
        '
        Me.ToolStripMenuItem83.Image = My.Resources.Resources.Spanish
        Me.ToolStripMenuItem83.Name = "ToolStripMenuItem83"
        resources.ApplyResources(Me.ToolStripMenuItem83, "ToolStripMenuItem83")
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        resources.ApplyResources(Me.ToolStripSeparator36, "ToolStripSeparator36")
        '
        'ToolStripMenuItem84
        '
        Me.ToolStripMenuItem84.Image = My.Resources.Resources.Swahili
        Me.ToolStripMenuItem84.Name = "ToolStripMenuItem84"
        resources.ApplyResources(Me.ToolStripMenuItem84, "ToolStripMenuItem84")
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        resources.ApplyResources(Me.ToolStripSeparator37, "ToolStripSeparator37")
        '
        'ToolStripMenuItem85
        '
        Me.ToolStripMenuItem85.Image = My.Resources.Resources.Swedish
        Me.ToolStripMenuItem85.Name = "ToolStripMenuItem85"
        resources.ApplyResources(Me.ToolStripMenuItem85, "ToolStripMenuItem85")
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        resources.ApplyResources(Me.ToolStripSeparator38, "ToolStripSeparator38")
        '
        'ToolStripMenuItem86
        '
        Me.ToolStripMenuItem86.Image = My.Resources.Resources.Thai
        Me.ToolStripMenuItem86.Name = "ToolStripMenuItem86"
        resources.ApplyResources(Me.ToolStripMenuItem86, "ToolStripMenuItem86")
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        resources.ApplyResources(Me.ToolStripSeparator39, "ToolStripSeparator39")
        '
        'ToolStripMenuItem87
        '
        Me.ToolStripMenuItem87.Image = My.Resources.Resources.Turkish
        Me.ToolStripMenuItem87.Name = "ToolStripMenuItem87"
        resources.ApplyResources(Me.ToolStripMenuItem87, "ToolStripMenuItem87")
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        resources.ApplyResources(Me.ToolStripSeparator40, "ToolStripSeparator40")
        '
        'ToolStripMenuItem88
        '
        Me.ToolStripMenuItem88.Image = My.Resources.Resources.Ukrainian
        Me.ToolStripMenuItem88.Name = "ToolStripMenuItem88"
        resources.ApplyResources(Me.ToolStripMenuItem88, "ToolStripMenuItem88")
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        resources.ApplyResources(Me.ToolStripSeparator41, "ToolStripSeparator41")
        '
        'UrduToolStripMenuItem
        '
        Me.UrduToolStripMenuItem.Image = My.Resources.Resources.Urdu
        Me.UrduToolStripMenuItem.Name = "UrduToolStripMenuItem"
        resources.ApplyResources(Me.UrduToolStripMenuItem, "UrduToolStripMenuItem")
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        resources.ApplyResources(Me.ToolStripSeparator49, "ToolStripSeparator49")
        '
        'ToolStripMenuItem89
        '
        Me.ToolStripMenuItem89.Image = My.Resources.Resources.Vietnamese
        Me.ToolStripMenuItem89.Name = "ToolStripMenuItem89"
        resources.ApplyResources(Me.ToolStripMenuItem89, "ToolStripMenuItem89")
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        resources.ApplyResources(Me.ToolStripSeparator43, "ToolStripSeparator43")
        '
        'ToolStripMenuItem90
        '
        Me.ToolStripMenuItem90.Image = My.Resources.Resources.Welsh
        Me.ToolStripMenuItem90.Name = "ToolStripMenuItem90"
        resources.ApplyResources(Me.ToolStripMenuItem90, "ToolStripMenuItem90")
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        resources.ApplyResources(Me.ToolStripSeparator24, "ToolStripSeparator24")
        '
        'ToolStripMenuItem92
        '
        Me.ToolStripMenuItem92.Image = My.Resources.Resources.Yiddish
        Me.ToolStripMenuItem92.Name = "ToolStripMenuItem92"
        resources.ApplyResources(Me.ToolStripMenuItem92, "ToolStripMenuItem92")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.toolStripSeparator, Me.SaveToolStripButton, Me.ToolStripSeparator3, Me.CopyToolStripButton, Me.toolStripSeparator9, Me.DeleteToolStripButton1, Me.UndoToolStripButton, Me.PrintToolStripButton, Me.toolStripSeparator10})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        resources.ApplyResources(Me.toolStripSeparator, "toolStripSeparator")
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CopyToolStripButton, "CopyToolStripButton")
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        '
        'toolStripSeparator9
        '
        Me.toolStripSeparator9.Name = "toolStripSeparator9"
        resources.ApplyResources(Me.toolStripSeparator9, "toolStripSeparator9")
        '
        'DeleteToolStripButton1
        '
        Me.DeleteToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteToolStripButton1.Image = My.Resources.Resources.delete2
        resources.ApplyResources(Me.DeleteToolStripButton1, "DeleteToolStripButton1")
        Me.DeleteToolStripButton1.Name = "DeleteToolStripButton1"
        '
        'UndoToolStripButton
        '
        Me.UndoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UndoToolStripButton.Image = My.Resources.Resources.undo_16x16x32b
        resources.ApplyResources(Me.UndoToolStripButton, "UndoToolStripButton")
        Me.UndoToolStripButton.Name = "UndoToolStripButton"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintToolStripButton, "PrintToolStripButton")
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        '
        'toolStripSeparator10
        '
        Me.toolStripSeparator10.Name = "toolStripSeparator10"
        resources.ApplyResources(Me.toolStripSeparator10, "toolStripSeparator10")
        '
        'cmsListBox
        '
        resources.ApplyResources(Me.cmsListBox, "cmsListBox")
        Me.cmsListBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsUndo, Me.ToolStripSeparator5, Me.cmsCut, Me.cmsCopySelected, Me.cmsCopyAll, Me.cmsPaste, Me.ToolStripSeparator7, Me.cmsDelete, Me.ToolStripSeparator8, Me.cmsSelectAll})
        Me.cmsListBox.Name = "cmsListBox"
        Me.cmsListBox.ShowImageMargin = False
        '
        'cmsUndo
        '
        Me.cmsUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmsUndo.Name = "cmsUndo"
        resources.ApplyResources(Me.cmsUndo, "cmsUndo")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'cmsCut
        '
        Me.cmsCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmsCut.Name = "cmsCut"
        resources.ApplyResources(Me.cmsCut, "cmsCut")
        Me.cmsCut.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'cmsCopySelected
        '
        Me.cmsCopySelected.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmsCopySelected.Name = "cmsCopySelected"
        resources.ApplyResources(Me.cmsCopySelected, "cmsCopySelected")
        Me.cmsCopySelected.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'cmsCopyAll
        '
        Me.cmsCopyAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmsCopyAll.Name = "cmsCopyAll"
        resources.ApplyResources(Me.cmsCopyAll, "cmsCopyAll")
        Me.cmsCopyAll.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'cmsPaste
        '
        Me.cmsPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmsPaste.Name = "cmsPaste"
        resources.ApplyResources(Me.cmsPaste, "cmsPaste")
        Me.cmsPaste.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'cmsDelete
        '
        Me.cmsDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmsDelete.Name = "cmsDelete"
        resources.ApplyResources(Me.cmsDelete, "cmsDelete")
        Me.cmsDelete.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'cmsSelectAll
        '
        Me.cmsSelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmsSelectAll.Name = "cmsSelectAll"
        resources.ApplyResources(Me.cmsSelectAll, "cmsSelectAll")
        Me.cmsSelectAll.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'cmsListBox1
        '
        resources.ApplyResources(Me.cmsListBox1, "cmsListBox1")
        Me.cmsListBox1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20, Me.ToolStripSeparator2, Me.ToolStripMenuItem21, Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripSeparator4, Me.ToolStripMenuItem25, Me.ToolStripSeparator6, Me.ToolStripMenuItem26})
        Me.cmsListBox1.Name = "cmsListBox"
        Me.cmsListBox1.ShowImageMargin = False
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        resources.ApplyResources(Me.ToolStripMenuItem20, "ToolStripMenuItem20")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        resources.ApplyResources(Me.ToolStripMenuItem21, "ToolStripMenuItem21")
        Me.ToolStripMenuItem21.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        resources.ApplyResources(Me.ToolStripMenuItem22, "ToolStripMenuItem22")
        Me.ToolStripMenuItem22.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        resources.ApplyResources(Me.ToolStripMenuItem23, "ToolStripMenuItem23")
        Me.ToolStripMenuItem23.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        resources.ApplyResources(Me.ToolStripMenuItem24, "ToolStripMenuItem24")
        Me.ToolStripMenuItem24.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        resources.ApplyResources(Me.ToolStripMenuItem25, "ToolStripMenuItem25")
        Me.ToolStripMenuItem25.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        resources.ApplyResources(Me.ToolStripMenuItem26, "ToolStripMenuItem26")
        Me.ToolStripMenuItem26.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'dlgPrintPreview
        '
        resources.ApplyResources(Me.dlgPrintPreview, "dlgPrintPreview")
        Me.dlgPrintPreview.Name = "dlgPrintPreview"
        '
        'ToolStripMenuItem91
        '
        Me.ToolStripMenuItem91.Name = "ToolStripMenuItem91"
        resources.ApplyResources(Me.ToolStripMenuItem91, "ToolStripMenuItem91")
        '
        'pnlStatus
        '
        resources.ApplyResources(Me.pnlStatus, "pnlStatus")
        Me.pnlStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlStatus.Controls.Add(Me.lblKeyNumber)
        Me.pnlStatus.Controls.Add(Me.lblPlease)
        Me.pnlStatus.Name = "pnlStatus"
        '
        'lblKeyNumber
        '
        resources.ApplyResources(Me.lblKeyNumber, "lblKeyNumber")
        Me.lblKeyNumber.Name = "lblKeyNumber"
        '
        'lblPlease
        '
        resources.ApplyResources(Me.lblPlease, "lblPlease")
        Me.lblPlease.Name = "lblPlease"
        '
        'pnlOperation
        '
        Me.pnlOperation.Controls.Add(Me.chkCopyClipBoard)
        Me.pnlOperation.Controls.Add(Me.btnClose)
        Me.pnlOperation.Controls.Add(Me.btnGenerate)
        Me.pnlOperation.Controls.Add(Me.btnStop)
        Me.pnlOperation.Controls.Add(Me.btnClear)
        Me.pnlOperation.Controls.Add(Me.btnPause)
        Me.pnlOperation.Controls.Add(Me.btnExit)
        resources.ApplyResources(Me.pnlOperation, "pnlOperation")
        Me.pnlOperation.Name = "pnlOperation"
        '
        'chkCopyClipBoard
        '
        resources.ApplyResources(Me.chkCopyClipBoard, "chkCopyClipBoard")
        Me.chkCopyClipBoard.Name = "chkCopyClipBoard"
        Me.chkCopyClipBoard.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnGenerate
        '
        resources.ApplyResources(Me.btnGenerate, "btnGenerate")
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        resources.ApplyResources(Me.btnStop, "btnStop")
        Me.btnStop.Name = "btnStop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        resources.ApplyResources(Me.btnClear, "btnClear")
        Me.btnClear.Name = "btnClear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnPause
        '
        resources.ApplyResources(Me.btnPause, "btnPause")
        Me.btnPause.Name = "btnPause"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        resources.ApplyResources(Me.btnExit, "btnExit")
        Me.btnExit.Name = "btnExit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'chkDetachWindow
        '
        resources.ApplyResources(Me.chkDetachWindow, "chkDetachWindow")
        Me.chkDetachWindow.Name = "chkDetachWindow"
        Me.chkDetachWindow.UseVisualStyleBackColor = True
        '
        'grbKeys
        '
        Me.grbKeys.Controls.Add(Me.lstKeys)
        resources.ApplyResources(Me.grbKeys, "grbKeys")
        Me.grbKeys.Name = "grbKeys"
        Me.grbKeys.TabStop = False
        '
        'lstKeys
        '
        Me.lstKeys.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.lstKeys, "lstKeys")
        Me.lstKeys.FormattingEnabled = True
        Me.lstKeys.Name = "lstKeys"
        Me.lstKeys.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'grbKeyType
        '
        Me.grbKeyType.Controls.Add(Me.rdoAlphaNumeric)
        Me.grbKeyType.Controls.Add(Me.rdoAlbhabetic)
        Me.grbKeyType.Controls.Add(Me.rdoNumeric)
        resources.ApplyResources(Me.grbKeyType, "grbKeyType")
        Me.grbKeyType.Name = "grbKeyType"
        Me.grbKeyType.TabStop = False
        '
        'rdoAlphaNumeric
        '
        resources.ApplyResources(Me.rdoAlphaNumeric, "rdoAlphaNumeric")
        Me.rdoAlphaNumeric.Name = "rdoAlphaNumeric"
        Me.rdoAlphaNumeric.TabStop = True
        Me.rdoAlphaNumeric.UseVisualStyleBackColor = True
        '
        'rdoAlbhabetic
        '
        resources.ApplyResources(Me.rdoAlbhabetic, "rdoAlbhabetic")
        Me.rdoAlbhabetic.Name = "rdoAlbhabetic"
        Me.rdoAlbhabetic.UseVisualStyleBackColor = True
        '
        'rdoNumeric
        '
        resources.ApplyResources(Me.rdoNumeric, "rdoNumeric")
        Me.rdoNumeric.Checked = True
        Me.rdoNumeric.Name = "rdoNumeric"
        Me.rdoNumeric.TabStop = True
        Me.rdoNumeric.UseVisualStyleBackColor = True
        '
        'grbKeyLength
        '
        Me.grbKeyLength.Controls.Add(Me.lblMaxKeys1)
        Me.grbKeyLength.Controls.Add(Me.cmbKeyLength)
        Me.grbKeyLength.Controls.Add(Me.Label1)
        Me.grbKeyLength.Controls.Add(Me.lblMaxKeys)
        Me.grbKeyLength.Controls.Add(Me.txtNumberOfKeys)
        Me.grbKeyLength.Controls.Add(Me.chkAllowDuplicate)
        resources.ApplyResources(Me.grbKeyLength, "grbKeyLength")
        Me.grbKeyLength.Name = "grbKeyLength"
        Me.grbKeyLength.TabStop = False
        '
        'lblMaxKeys1
        '
        resources.ApplyResources(Me.lblMaxKeys1, "lblMaxKeys1")
        Me.lblMaxKeys1.Name = "lblMaxKeys1"
        '
        'cmbKeyLength
        '
        Me.cmbKeyLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKeyLength.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbKeyLength.FormattingEnabled = True
        Me.cmbKeyLength.Items.AddRange(New Object() {resources.GetString("cmbKeyLength.Items"), resources.GetString("cmbKeyLength.Items1"), resources.GetString("cmbKeyLength.Items2"), resources.GetString("cmbKeyLength.Items3"), resources.GetString("cmbKeyLength.Items4"), resources.GetString("cmbKeyLength.Items5"), resources.GetString("cmbKeyLength.Items6"), resources.GetString("cmbKeyLength.Items7"), resources.GetString("cmbKeyLength.Items8"), resources.GetString("cmbKeyLength.Items9"), resources.GetString("cmbKeyLength.Items10"), resources.GetString("cmbKeyLength.Items11"), resources.GetString("cmbKeyLength.Items12"), resources.GetString("cmbKeyLength.Items13"), resources.GetString("cmbKeyLength.Items14"), resources.GetString("cmbKeyLength.Items15"), resources.GetString("cmbKeyLength.Items16"), resources.GetString("cmbKeyLength.Items17"), resources.GetString("cmbKeyLength.Items18"), resources.GetString("cmbKeyLength.Items19"), resources.GetString("cmbKeyLength.Items20"), resources.GetString("cmbKeyLength.Items21"), resources.GetString("cmbKeyLength.Items22"), resources.GetString("cmbKeyLength.Items23"), resources.GetString("cmbKeyLength.Items24"), resources.GetString("cmbKeyLength.Items25"), resources.GetString("cmbKeyLength.Items26"), resources.GetString("cmbKeyLength.Items27"), resources.GetString("cmbKeyLength.Items28"), resources.GetString("cmbKeyLength.Items29"), resources.GetString("cmbKeyLength.Items30"), resources.GetString("cmbKeyLength.Items31")})
        resources.ApplyResources(Me.cmbKeyLength, "cmbKeyLength")
        Me.cmbKeyLength.Name = "cmbKeyLength"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblMaxKeys
        '
        resources.ApplyResources(Me.lblMaxKeys, "lblMaxKeys")
        Me.lblMaxKeys.Name = "lblMaxKeys"
        '
        'txtNumberOfKeys
        '
        resources.ApplyResources(Me.txtNumberOfKeys, "txtNumberOfKeys")
        Me.txtNumberOfKeys.Name = "txtNumberOfKeys"
        '
        'chkAllowDuplicate
        '
        resources.ApplyResources(Me.chkAllowDuplicate, "chkAllowDuplicate")
        Me.chkAllowDuplicate.Name = "chkAllowDuplicate"
        Me.chkAllowDuplicate.UseVisualStyleBackColor = True
        '
        'grbDelimiters
        '
        Me.grbDelimiters.Controls.Add(Me.grbDelimiterSpacing)
        Me.grbDelimiters.Controls.Add(Me.rdoDeliNone)
        Me.grbDelimiters.Controls.Add(Me.rdoDeliComma)
        Me.grbDelimiters.Controls.Add(Me.rdoDeliSlash)
        Me.grbDelimiters.Controls.Add(Me.rdoDeliHypen)
        Me.grbDelimiters.Controls.Add(Me.rdoDeliTab)
        resources.ApplyResources(Me.grbDelimiters, "grbDelimiters")
        Me.grbDelimiters.Name = "grbDelimiters"
        Me.grbDelimiters.TabStop = False
        '
        'grbDelimiterSpacing
        '
        Me.grbDelimiterSpacing.Controls.Add(Me.Label3)
        Me.grbDelimiterSpacing.Controls.Add(Me.Label2)
        Me.grbDelimiterSpacing.Controls.Add(Me.cmbDelimiterSpacing)
        resources.ApplyResources(Me.grbDelimiterSpacing, "grbDelimiterSpacing")
        Me.grbDelimiterSpacing.Name = "grbDelimiterSpacing"
        Me.grbDelimiterSpacing.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbDelimiterSpacing
        '
        Me.cmbDelimiterSpacing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDelimiterSpacing.FormattingEnabled = True
        resources.ApplyResources(Me.cmbDelimiterSpacing, "cmbDelimiterSpacing")
        Me.cmbDelimiterSpacing.Name = "cmbDelimiterSpacing"
        '
        'rdoDeliNone
        '
        resources.ApplyResources(Me.rdoDeliNone, "rdoDeliNone")
        Me.rdoDeliNone.Checked = True
        Me.rdoDeliNone.Name = "rdoDeliNone"
        Me.rdoDeliNone.TabStop = True
        Me.rdoDeliNone.UseVisualStyleBackColor = True
        '
        'rdoDeliComma
        '
        resources.ApplyResources(Me.rdoDeliComma, "rdoDeliComma")
        Me.rdoDeliComma.Name = "rdoDeliComma"
        Me.rdoDeliComma.UseVisualStyleBackColor = True
        '
        'rdoDeliSlash
        '
        resources.ApplyResources(Me.rdoDeliSlash, "rdoDeliSlash")
        Me.rdoDeliSlash.Name = "rdoDeliSlash"
        Me.rdoDeliSlash.UseVisualStyleBackColor = True
        '
        'rdoDeliHypen
        '
        resources.ApplyResources(Me.rdoDeliHypen, "rdoDeliHypen")
        Me.rdoDeliHypen.Name = "rdoDeliHypen"
        Me.rdoDeliHypen.UseVisualStyleBackColor = True
        '
        'rdoDeliTab
        '
        resources.ApplyResources(Me.rdoDeliTab, "rdoDeliTab")
        Me.rdoDeliTab.Name = "rdoDeliTab"
        Me.rdoDeliTab.UseVisualStyleBackColor = True
        '
        'grbCharacterType
        '
        Me.grbCharacterType.Controls.Add(Me.rdoCombination)
        Me.grbCharacterType.Controls.Add(Me.rdoLower)
        Me.grbCharacterType.Controls.Add(Me.rdoUpper)
        resources.ApplyResources(Me.grbCharacterType, "grbCharacterType")
        Me.grbCharacterType.Name = "grbCharacterType"
        Me.grbCharacterType.TabStop = False
        '
        'rdoCombination
        '
        resources.ApplyResources(Me.rdoCombination, "rdoCombination")
        Me.rdoCombination.Name = "rdoCombination"
        Me.rdoCombination.UseVisualStyleBackColor = True
        '
        'rdoLower
        '
        resources.ApplyResources(Me.rdoLower, "rdoLower")
        Me.rdoLower.Name = "rdoLower"
        Me.rdoLower.UseVisualStyleBackColor = True
        '
        'rdoUpper
        '
        resources.ApplyResources(Me.rdoUpper, "rdoUpper")
        Me.rdoUpper.Checked = True
        Me.rdoUpper.Name = "rdoUpper"
        Me.rdoUpper.TabStop = True
        Me.rdoUpper.UseVisualStyleBackColor = True
        '
        'pnlDetached
        '
        resources.ApplyResources(Me.pnlDetached, "pnlDetached")
        Me.pnlDetached.Controls.Add(Me.pnlDrag)
        Me.pnlDetached.Controls.Add(Me.lstDetached)
        Me.pnlDetached.Name = "pnlDetached"
        '
        'pnlDrag
        '
        Me.pnlDrag.BackColor = System.Drawing.Color.White
        Me.pnlDrag.Controls.Add(Me.lblDrag)
        resources.ApplyResources(Me.pnlDrag, "pnlDrag")
        Me.pnlDrag.Name = "pnlDrag"
        '
        'lblDrag
        '
        resources.ApplyResources(Me.lblDrag, "lblDrag")
        Me.lblDrag.BackColor = System.Drawing.Color.White
        Me.lblDrag.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDrag.Name = "lblDrag"
        '
        'lstDetached
        '
        resources.ApplyResources(Me.lstDetached, "lstDetached")
        Me.lstDetached.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstDetached.FormattingEnabled = True
        Me.lstDetached.Name = "lstDetached"
        Me.lstDetached.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'pnlCopy
        '
        resources.ApplyResources(Me.pnlCopy, "pnlCopy")
        Me.pnlCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlCopy.Controls.Add(Me.lblKeysAreSaving)
        Me.pnlCopy.Name = "pnlCopy"
        '
        'lblKeysAreSaving
        '
        resources.ApplyResources(Me.lblKeysAreSaving, "lblKeysAreSaving")
        Me.lblKeysAreSaving.Name = "lblKeysAreSaving"
        '
        'frmQuavotoKeyGenerator
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlDetached)
        Me.Controls.Add(Me.pnlCopy)
        Me.Controls.Add(Me.pnlStatus)
        Me.Controls.Add(Me.chkDetachWindow)
        Me.Controls.Add(Me.grbKeyType)
        Me.Controls.Add(Me.grbKeys)
        Me.Controls.Add(Me.grbCharacterType)
        Me.Controls.Add(Me.pnlOperation)
        Me.Controls.Add(Me.grbDelimiters)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.mnuDKG)
        Me.Controls.Add(Me.grbKeyLength)
        Me.DoubleBuffered = True
        Me.MainMenuStrip = Me.mnuDKG
        Me.MaximizeBox = False
        Me.Name = "frmQuavotoKeyGenerator"
        Me.mnuDKG.ResumeLayout(False)
        Me.mnuDKG.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.cmsListBox.ResumeLayout(False)
        Me.cmsListBox1.ResumeLayout(False)
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlOperation.ResumeLayout(False)
        Me.pnlOperation.PerformLayout()
        Me.grbKeys.ResumeLayout(False)
        Me.grbKeyType.ResumeLayout(False)
        Me.grbKeyType.PerformLayout()
        Me.grbKeyLength.ResumeLayout(False)
        Me.grbKeyLength.PerformLayout()
        Me.grbDelimiters.ResumeLayout(False)
        Me.grbDelimiters.PerformLayout()
        Me.grbDelimiterSpacing.ResumeLayout(False)
        Me.grbDelimiterSpacing.PerformLayout()
        Me.grbCharacterType.ResumeLayout(False)
        Me.grbCharacterType.PerformLayout()
        Me.pnlDetached.ResumeLayout(False)
        Me.pnlDrag.ResumeLayout(False)
        Me.pnlCopy.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
