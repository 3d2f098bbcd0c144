Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class Resources
        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("QuickKeyGenerator.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property Afrikaans() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Afrikaans", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Albanian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Albanian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Arabic() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Arabic", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Armenian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Armenian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Azerbaijani() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Azerbaijani", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Basque() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Basque", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Belarusian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Belarusian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Bulgarian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bulgarian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Catalan() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Catalan", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Chinese() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Chinese", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Croatian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Croatian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Czech() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Czech", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Danish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Danish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Dutch() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Dutch", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property EnglishA() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EnglishA", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Estonian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Estonian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Filipino() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Filipino", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Finnish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Finnish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property French() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("French", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Galician() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Galician", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Georgian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Georgian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property German() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("German", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Greek() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Greek", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Haitian_Creole() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Haitian_Creole", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Hebrew() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hebrew", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Hindi() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hindi", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Hungarian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hungarian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Icelandic() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Icelandic", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Indonesian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Indonesian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Irish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Irish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Italian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Italian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Japanese() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Japanese", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Korean() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Korean", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Latvian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Latvian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Lithuanian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Lithuanian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Macedonian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Macedonian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Malay() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Malay", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Maltese() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Maltese", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Norwegian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Norwegian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Persian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Persian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Polish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Polish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Portuguese() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Portuguese", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Romanian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Romanian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Russian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Russian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Serbian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Serbian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Slovak() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Slovak", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Slovenian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Slovenian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Spanish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Spanish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Swahili() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Swahili", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Swedish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Swedish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Thai() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Thai", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Turkish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Turkish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Ukrainian() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ukrainian", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Urdu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Urdu", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Vietnamese() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Vietnamese", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Welsh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Welsh", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Yiddish() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Yiddish", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property delete2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property logo_lock_F_small_trans() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_lock_F_small_trans", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property undo_16x16x32b() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("undo_16x16x32b", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
