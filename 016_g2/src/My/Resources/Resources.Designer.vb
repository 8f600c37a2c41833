Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("g2.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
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

        Friend ReadOnly Property bmp1001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1001", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1011", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1022() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1022", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1023() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1023", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1024", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1106", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1150() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1150", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1151() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1151", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1152() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1152", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1201", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1202", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1203", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1204", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1205() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1205", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1206", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1301() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1301", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1302() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1302", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1305() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1305", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1311() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1311", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1312() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1312", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1321", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1322() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1322", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1601() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1601", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1602() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1602", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1603() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1603", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1604() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1604", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1605() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1605", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1606() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1606", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1701() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1701", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1702() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1702", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1705() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1705", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1711() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1711", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1712() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1712", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp1721() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp1721", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2000", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2001", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2002", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2003() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2003", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2004() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2004", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2005() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2005", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2006() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2006", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2007() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2007", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2008() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2008", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2009() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2009", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2107", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2108", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2110", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2111", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2112", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2113() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2113", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2114() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2114", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2200", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2201", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2202", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2203", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2204", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2205() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2205", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2206", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2208", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2209() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2209", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2210", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2211", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2212", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2213() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2213", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2214", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2220", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2303() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2303", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2310() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2310", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp23100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp23100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp23101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp23101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp23103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp23103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp23104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp23104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp23105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp23105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2311() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2311", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2312() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2312", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2313() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2313", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2314() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2314", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2490() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2490", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2491() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2491", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2600() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2600", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2601() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2601", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2700() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2700", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2701() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2701", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2702() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2702", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2703() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2703", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2800() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2800", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2801", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2805() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2805", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2806() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2806", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp2810() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp2810", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3000", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3108", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3120", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3200", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3201", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3202", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3203", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3204", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp3710() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp3710", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6000", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6001", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6002", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6003() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6003", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6004() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6004", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6005() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6005", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6006() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6006", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6007() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6007", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6008() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6008", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6009() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6009", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6107", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6108", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6110", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6111", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6112", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6113() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6113", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6114() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6114", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6200", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6201", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6202", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6203", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6204", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6205() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6205", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6206", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6208", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6209() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6209", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6210", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6211", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6212", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6213() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6213", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6214() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6214", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6220() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6220", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6303() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6303", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6310() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6310", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6311() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6311", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6312() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6312", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6313() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6313", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6314() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6314", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6490() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6490", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6491() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6491", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6600() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6600", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6601() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6601", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6700() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6700", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6701() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6701", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6702() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6702", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6703() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6703", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6800() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6800", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6801", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6805() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6805", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6806() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6806", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp6810() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp6810", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7000() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7000", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7101", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7102", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7103", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7104", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7105", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7108", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7120", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7200() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7200", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7201", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7202", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7203", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7204", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bmp7710() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bmp7710", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico1000() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico1000", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10000() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10000", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10001() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10001", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10002() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10002", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10003() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10003", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10004() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10004", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10005() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10005", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10006() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10006", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10007() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10007", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10008() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10008", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10009() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10009", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico1001() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico1001", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10010() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10010", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10011() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10011", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10013() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10013", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico10054() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10054", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico20000() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico20000", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property str0() As String
            Get
                Return ResourceManager.GetString("str0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1() As String
            Get
                Return ResourceManager.GetString("str1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str10() As String
            Get
                Return ResourceManager.GetString("str10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11() As String
            Get
                Return ResourceManager.GetString("str11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str3() As String
            Get
                Return ResourceManager.GetString("str3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str4() As String
            Get
                Return ResourceManager.GetString("str4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str40() As String
            Get
                Return ResourceManager.GetString("str40", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str49() As String
            Get
                Return ResourceManager.GetString("str49", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5() As String
            Get
                Return ResourceManager.GetString("str5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str6() As String
            Get
                Return ResourceManager.GetString("str6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str9() As String
            Get
                Return ResourceManager.GetString("str9", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
