Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ixvevo.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property bild_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_106", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_108", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_109", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_110", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_111", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_112", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_113() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_113", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_114() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_114", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_115() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_115", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_116() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_116", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_117() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_117", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_118() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_118", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_119() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_119", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_120", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_121() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_121", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_122() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_122", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_123() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_123", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_124() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_124", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_125() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_125", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_126() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_126", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_127() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_127", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_128() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_128", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_129() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_129", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_130() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_130", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_131() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_131", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_132() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_132", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_133() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_133", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_134() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_134", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_135() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_135", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_136() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_136", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_137() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_137", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_138() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_138", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_139() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_139", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_14", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_140() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_140", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_141() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_141", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_142() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_142", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_143() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_143", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_144() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_144", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_145() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_145", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_146() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_146", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_147() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_147", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_148() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_148", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_149() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_149", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_15", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_150() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_150", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_151() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_151", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_152() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_152", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_153() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_153", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_154() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_154", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_155() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_155", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_156() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_156", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_157() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_157", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_158() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_158", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_159() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_159", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_160() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_160", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_161", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_162() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_162", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_163() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_163", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_164() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_164", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_165() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_165", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_166() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_166", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_167() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_167", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_168() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_168", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_169() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_169", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_17", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_170() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_170", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_171() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_171", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_172() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_172", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_173() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_173", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_174() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_174", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_175() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_175", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_176() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_176", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_177() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_177", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_178() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_178", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_179() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_179", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_18", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_180() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_180", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_181() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_181", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_182() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_182", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_183() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_183", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_184() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_184", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_185() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_185", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_186() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_186", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_187() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_187", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_188() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_188", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_189() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_189", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_19", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_190() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_190", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_191() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_191", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_192() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_192", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_193() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_193", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_194() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_194", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_195() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_195", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_196() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_196", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_197() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_197", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_198() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_198", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_199() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_199", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_20", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_200", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_201", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_202", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_203", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_204", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_205() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_205", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_206", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_207() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_207", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_208", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_209() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_209", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_210", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_211", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_212", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_213() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_213", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_214", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_22", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_23", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_25", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_26", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_27() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_27", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_28() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_28", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_29() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_29", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_30", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_31() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_31", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_33() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_33", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_34", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_35() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_35", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_36() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_36", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_37() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_37", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_38() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_38", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_39", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_40", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_41", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_42() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_42", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_43() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_43", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_44() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_44", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_45() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_45", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_47() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_47", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_48", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_49() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_49", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_50", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_51", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_52", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_53() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_53", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_54() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_54", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_55() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_55", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_56() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_56", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_57() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_57", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_58() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_58", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_59() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_59", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_60() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_60", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_61() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_61", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_62() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_62", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_63() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_63", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_64", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_65() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_65", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_66() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_66", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_67() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_67", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_68() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_68", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_69() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_69", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_70() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_70", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_71() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_71", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_72() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_72", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_73() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_73", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_74() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_74", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_75() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_75", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_76() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_76", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_77() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_77", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_78() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_78", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_79() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_79", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_80", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_81() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_81", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_82() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_82", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_83() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_83", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_84() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_84", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_85() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_85", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_86() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_86", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_87() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_87", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_88() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_88", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_89() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_89", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_90() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_90", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_91() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_91", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_92() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_92", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_93() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_93", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_94() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_94", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_95() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_95", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_96() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_96", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_97() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_97", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_98() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_98", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_99() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_99", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_999() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_999", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_iso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_iso", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bild_ls() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bild_ls", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property no_bild() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("no_bild", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
