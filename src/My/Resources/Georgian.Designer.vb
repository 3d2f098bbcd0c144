Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Georgian
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("QuickKeyGenerator.Georgian", GetType(Georgian).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property AboutToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AboutToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Abt() As String
            Get
                Return ResourceManager.GetString("Abt", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtbtnOk() As String
            Get
                Return ResourceManager.GetString("AbtbtnOk", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtbtnSystemInfo() As String
            Get
                Return ResourceManager.GetString("AbtbtnSystemInfo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtLabel1() As String
            Get
                Return ResourceManager.GetString("AbtLabel1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtLabel2() As String
            Get
                Return ResourceManager.GetString("AbtLabel2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtLabel4() As String
            Get
                Return ResourceManager.GetString("AbtLabel4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtLabel5() As String
            Get
                Return ResourceManager.GetString("AbtLabel5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtLabel6() As String
            Get
                Return ResourceManager.GetString("AbtLabel6", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AbtLabel7() As String
            Get
                Return ResourceManager.GetString("AbtLabel7", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AddLicenseKeyToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AddLicenseKeyToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AfrikaansToolStripMenuItem1() As String
            Get
                Return ResourceManager.GetString("AfrikaansToolStripMenuItem1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AlbanianToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AlbanianToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ArabicToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ArabicToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AzerbaijaniToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("AzerbaijaniToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property BasqueToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("BasqueToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property BelarusianToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("BelarusianToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property btnClear() As String
            Get
                Return ResourceManager.GetString("btnClear", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property btnClose() As String
            Get
                Return ResourceManager.GetString("btnClose", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property btnExit() As String
            Get
                Return ResourceManager.GetString("btnExit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property btnGenerate() As String
            Get
                Return ResourceManager.GetString("btnGenerate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property btnPause() As String
            Get
                Return ResourceManager.GetString("btnPause", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property btnStop() As String
            Get
                Return ResourceManager.GetString("btnStop", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property BulgarianToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("BulgarianToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Catalan() As String
            Get
                Return ResourceManager.GetString("Catalan", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CContentForHelpInfoToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CContentForHelpInfoToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CheckForUpdateToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CheckForUpdateToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Chinese() As String
            Get
                Return ResourceManager.GetString("Chinese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property chkAllowDuplicate() As String
            Get
                Return ResourceManager.GetString("chkAllowDuplicate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property chkCopyClipBoard() As String
            Get
                Return ResourceManager.GetString("chkCopyClipBoard", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property chkDetachWindow() As String
            Get
                Return ResourceManager.GetString("chkDetachWindow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cmsCopyAll() As String
            Get
                Return ResourceManager.GetString("cmsCopyAll", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cmsCopySelected() As String
            Get
                Return ResourceManager.GetString("cmsCopySelected", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cmsCut() As String
            Get
                Return ResourceManager.GetString("cmsCut", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cmsDelete() As String
            Get
                Return ResourceManager.GetString("cmsDelete", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cmsPaste() As String
            Get
                Return ResourceManager.GetString("cmsPaste", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cmsSelectAll() As String
            Get
                Return ResourceManager.GetString("cmsSelectAll", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property cmsUndo() As String
            Get
                Return ResourceManager.GetString("cmsUndo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CodeToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CodeToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ContactSupportToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ContactSupportToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CopyAllToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CopyAllToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CopyToClipboardToolStripButton() As String
            Get
                Return ResourceManager.GetString("CopyToClipboardToolStripButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CopyToolStripButton() As String
            Get
                Return ResourceManager.GetString("CopyToolStripButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CopyToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CopyToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CultureToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CultureToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CutToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("CutToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DatabaseToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("DatabaseToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DefaultToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("DefaultToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property DeleteToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("DeleteToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edbtnClose() As String
            Get
                Return ResourceManager.GetString("edbtnClose", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edbtnExport() As String
            Get
                Return ResourceManager.GetString("edbtnExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edDec() As String
            Get
                Return ResourceManager.GetString("edDec", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edEnc() As String
            Get
                Return ResourceManager.GetString("edEnc", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property EditToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("EditToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edlblDecryption() As String
            Get
                Return ResourceManager.GetString("edlblDecryption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edlblEFile() As String
            Get
                Return ResourceManager.GetString("edlblEFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edlblSelect() As String
            Get
                Return ResourceManager.GetString("edlblSelect", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property edlblSFile() As String
            Get
                Return ResourceManager.GetString("edlblSFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property EncryptedFileToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("EncryptedFileToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property EncryptionDecryptionToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("EncryptionDecryptionToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCode() As String
            Get
                Return ResourceManager.GetString("exCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCodebtnClose() As String
            Get
                Return ResourceManager.GetString("exCodebtnClose", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCodebtnExport() As String
            Get
                Return ResourceManager.GetString("exCodebtnExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCodegrbFormatType() As String
            Get
                Return ResourceManager.GetString("exCodegrbFormatType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCodegrbLanguageType() As String
            Get
                Return ResourceManager.GetString("exCodegrbLanguageType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCoderdoArray() As String
            Get
                Return ResourceManager.GetString("exCoderdoArray", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCoderdoArrayList() As String
            Get
                Return ResourceManager.GetString("exCoderdoArrayList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCoderdoCSharp() As String
            Get
                Return ResourceManager.GetString("exCoderdoCSharp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCoderdoJava() As String
            Get
                Return ResourceManager.GetString("exCoderdoJava", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCoderdoPhp() As String
            Get
                Return ResourceManager.GetString("exCoderdoPhp", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCoderdoSortedList() As String
            Get
                Return ResourceManager.GetString("exCoderdoSortedList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exCoderdoVb() As String
            Get
                Return ResourceManager.GetString("exCoderdoVb", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDB() As String
            Get
                Return ResourceManager.GetString("exDB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDBbtnClose() As String
            Get
                Return ResourceManager.GetString("exDBbtnClose", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDBbtnExport() As String
            Get
                Return ResourceManager.GetString("exDBbtnExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDBgrbDatabase() As String
            Get
                Return ResourceManager.GetString("exDBgrbDatabase", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDBrdoAccess() As String
            Get
                Return ResourceManager.GetString("exDBrdoAccess", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDBrdoMicrosoftSQLServer() As String
            Get
                Return ResourceManager.GetString("exDBrdoMicrosoftSQLServer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDBrdoMySql() As String
            Get
                Return ResourceManager.GetString("exDBrdoMySql", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property exDBrdoOracle() As String
            Get
                Return ResourceManager.GetString("exDBrdoOracle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ExitToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ExitToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ExportToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("ExportToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("FileToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileToolStripMenuItem1() As String
            Get
                Return ResourceManager.GetString("FileToolStripMenuItem1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmQuavoto() As String
            Get
                Return ResourceManager.GetString("frmQuavoto", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property GeorgianToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("GeorgianToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property GermanToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("GermanToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grbCharacterType() As String
            Get
                Return ResourceManager.GetString("grbCharacterType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grbDelimiters() As String
            Get
                Return ResourceManager.GetString("grbDelimiters", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grbDelimiterSpacing() As String
            Get
                Return ResourceManager.GetString("grbDelimiterSpacing", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grbKeyLength() As String
            Get
                Return ResourceManager.GetString("grbKeyLength", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grbKeys() As String
            Get
                Return ResourceManager.GetString("grbKeys", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grbKeyType() As String
            Get
                Return ResourceManager.GetString("grbKeyType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property HelpToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("HelpToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Label1() As String
            Get
                Return ResourceManager.GetString("Label1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Label2() As String
            Get
                Return ResourceManager.GetString("Label2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Label3() As String
            Get
                Return ResourceManager.GetString("Label3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LatinToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("LatinToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property lblDrag() As String
            Get
                Return ResourceManager.GetString("lblDrag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property lblMaxKeys1() As String
            Get
                Return ResourceManager.GetString("lblMaxKeys1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property lblPlease() As String
            Get
                Return ResourceManager.GetString("lblPlease", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Lic() As String
            Get
                Return ResourceManager.GetString("Lic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LicCancel_Button() As String
            Get
                Return ResourceManager.GetString("LicCancel_Button", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LicLabel1() As String
            Get
                Return ResourceManager.GetString("LicLabel1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LicOK_Button() As String
            Get
                Return ResourceManager.GetString("LicOK_Button", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LoadSettingsToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("LoadSettingsToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Copied() As String
            Get
                Return ResourceManager.GetString("MSG_Copied", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Exported() As String
            Get
                Return ResourceManager.GetString("MSG_Exported", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Generating() As String
            Get
                Return ResourceManager.GetString("MSG_Generating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_InvalidFileName() As String
            Get
                Return ResourceManager.GetString("MSG_InvalidFileName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Invalidkey() As String
            Get
                Return ResourceManager.GetString("MSG_Invalidkey", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_keys() As String
            Get
                Return ResourceManager.GetString("MSG_keys", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Keysarebeingsavedtotextfile() As String
            Get
                Return ResourceManager.GetString("MSG_Keysarebeingsavedtotextfile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_numberofkeysallowed() As String
            Get
                Return ResourceManager.GetString("MSG_numberofkeysallowed", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_OperationCancelled() As String
            Get
                Return ResourceManager.GetString("MSG_OperationCancelled", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pause() As String
            Get
                Return ResourceManager.GetString("MSG_Pause", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleaseenterakey() As String
            Get
                Return ResourceManager.GetString("MSG_Pleaseenterakey", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleaseenternumberofkeystogenerate() As String
            Get
                Return ResourceManager.GetString("MSG_Pleaseenternumberofkeystogenerate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleaseenternumericsonly() As String
            Get
                Return ResourceManager.GetString("MSG_Pleaseenternumericsonly", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleasegeneratekeys() As String
            Get
                Return ResourceManager.GetString("MSG_Pleasegeneratekeys", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleasegeneratekeysbeforeexporting() As String
            Get
                Return ResourceManager.GetString("MSG_Pleasegeneratekeysbeforeexporting", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleasewait() As String
            Get
                Return ResourceManager.GetString("MSG_Pleasewait", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleasewaitwhilekeysarebeingcopied() As String
            Get
                Return ResourceManager.GetString("MSG_Pleasewaitwhilekeysarebeingcopied", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Pleasewaitwhilekeysarebeingselected() As String
            Get
                Return ResourceManager.GetString("MSG_Pleasewaitwhilekeysarebeingselected", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Printernotfound() As String
            Get
                Return ResourceManager.GetString("MSG_Printernotfound", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Resume() As String
            Get
                Return ResourceManager.GetString("MSG_Resume", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Settingsaresaved() As String
            Get
                Return ResourceManager.GetString("MSG_Settingsaresaved", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_uniquekeys() As String
            Get
                Return ResourceManager.GetString("MSG_uniquekeys", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Wouldyouliketosavegeneratedkeys() As String
            Get
                Return ResourceManager.GetString("MSG_Wouldyouliketosavegeneratedkeys", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Youhaveenteredanalphabeticcharacter() As String
            Get
                Return ResourceManager.GetString("MSG_Youhaveenteredanalphabeticcharacter", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSG_Youhaveexceededthemaximum() As String
            Get
                Return ResourceManager.GetString("MSG_Youhaveexceededthemaximum", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property OpenDecryptFileToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("OpenDecryptFileToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property OpenToolStripButton() As String
            Get
                Return ResourceManager.GetString("OpenToolStripButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property OpenToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("OpenToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PasteToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("PasteToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PrintPrieveToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("PrintPrieveToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PrintToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("PrintToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PurchaseLicenseToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("PurchaseLicenseToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoAlbhabetic() As String
            Get
                Return ResourceManager.GetString("rdoAlbhabetic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoAlphaNumeric() As String
            Get
                Return ResourceManager.GetString("rdoAlphaNumeric", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoCombination() As String
            Get
                Return ResourceManager.GetString("rdoCombination", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoDeliComma() As String
            Get
                Return ResourceManager.GetString("rdoDeliComma", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoDeliHypen() As String
            Get
                Return ResourceManager.GetString("rdoDeliHypen", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoDeliNone() As String
            Get
                Return ResourceManager.GetString("rdoDeliNone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoDeliSlash() As String
            Get
                Return ResourceManager.GetString("rdoDeliSlash", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoDeliTab() As String
            Get
                Return ResourceManager.GetString("rdoDeliTab", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoLower() As String
            Get
                Return ResourceManager.GetString("rdoLower", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoNumeric() As String
            Get
                Return ResourceManager.GetString("rdoNumeric", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property rdoUpper() As String
            Get
                Return ResourceManager.GetString("rdoUpper", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RegisterQuickKeyGeneratorToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("RegisterQuickKeyGeneratorToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SaveAsToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SaveAsToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SaveFileAsToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SaveFileAsToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SaveFileOnlyToolStripButton() As String
            Get
                Return ResourceManager.GetString("SaveFileOnlyToolStripButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SaveJobAsToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SaveJobAsToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SaveToolStripButton() As String
            Get
                Return ResourceManager.GetString("SaveToolStripButton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SelectAllToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SelectAllToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SettingsAsToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SettingsAsToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SettingToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("SettingToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem20() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem20", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem21() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem21", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem22() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem22", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem23() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem23", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem24() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem24", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem25() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem25", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem26() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem26", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem33() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem33", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem35() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem35", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem37() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem37", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem39() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem39", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem41() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem41", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem43() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem43", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem44() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem44", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem47() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem47", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem470() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem470", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem49() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem49", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem51() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem51", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem53() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem53", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem55() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem55", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem57() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem57", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem59() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem59", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem61() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem61", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem62() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem62", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem63() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem63", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem64() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem64", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem65() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem65", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem66() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem66", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem67() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem67", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem68() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem68", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem69() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem69", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem70() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem70", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem71() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem71", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem72() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem72", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem73() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem73", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem74() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem74", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem75() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem75", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem76() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem76", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem77() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem77", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem78() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem78", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem79() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem79", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem80() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem80", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem81() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem81", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem82() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem82", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem83() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem83", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem84() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem84", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem85() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem85", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem86() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem86", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem87() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem87", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem88() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem88", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem89() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem89", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem90() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem90", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem92() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem92", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ToolStripMenuItem93() As String
            Get
                Return ResourceManager.GetString("ToolStripMenuItem93", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UndoToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("UndoToolStripMenuItem", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UrduToolStripMenuItem() As String
            Get
                Return ResourceManager.GetString("UrduToolStripMenuItem", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
