Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Admin_AdStocks.Resources", GetType(Resources).Assembly)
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
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property ico1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico1", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico10() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico11() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico11", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico12() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico12", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico13() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico13", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico14() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico14", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico15() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico15", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico17() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico17", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico18() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico18", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico19() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico19", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico20() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico20", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico21() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico21", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico22() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico22", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico3() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico3", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico5() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico5", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico8() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico8", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico9() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico9", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property str10() As String
            Get
                Return ResourceManager.GetString("str10", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str100() As String
            Get
                Return ResourceManager.GetString("str100", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str101() As String
            Get
                Return ResourceManager.GetString("str101", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str103() As String
            Get
                Return ResourceManager.GetString("str103", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str104() As String
            Get
                Return ResourceManager.GetString("str104", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str105() As String
            Get
                Return ResourceManager.GetString("str105", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str106() As String
            Get
                Return ResourceManager.GetString("str106", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str107() As String
            Get
                Return ResourceManager.GetString("str107", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str108() As String
            Get
                Return ResourceManager.GetString("str108", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str109() As String
            Get
                Return ResourceManager.GetString("str109", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11() As String
            Get
                Return ResourceManager.GetString("str11", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str110() As String
            Get
                Return ResourceManager.GetString("str110", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str111() As String
            Get
                Return ResourceManager.GetString("str111", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str113() As String
            Get
                Return ResourceManager.GetString("str113", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str114() As String
            Get
                Return ResourceManager.GetString("str114", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str115() As String
            Get
                Return ResourceManager.GetString("str115", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str116() As String
            Get
                Return ResourceManager.GetString("str116", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str117() As String
            Get
                Return ResourceManager.GetString("str117", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str118() As String
            Get
                Return ResourceManager.GetString("str118", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str119() As String
            Get
                Return ResourceManager.GetString("str119", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str12() As String
            Get
                Return ResourceManager.GetString("str12", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str120() As String
            Get
                Return ResourceManager.GetString("str120", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str121() As String
            Get
                Return ResourceManager.GetString("str121", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str122() As String
            Get
                Return ResourceManager.GetString("str122", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str123() As String
            Get
                Return ResourceManager.GetString("str123", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str124() As String
            Get
                Return ResourceManager.GetString("str124", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str125() As String
            Get
                Return ResourceManager.GetString("str125", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str126() As String
            Get
                Return ResourceManager.GetString("str126", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str127() As String
            Get
                Return ResourceManager.GetString("str127", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str128() As String
            Get
                Return ResourceManager.GetString("str128", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str129() As String
            Get
                Return ResourceManager.GetString("str129", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str13() As String
            Get
                Return ResourceManager.GetString("str13", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str130() As String
            Get
                Return ResourceManager.GetString("str130", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str131() As String
            Get
                Return ResourceManager.GetString("str131", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str132() As String
            Get
                Return ResourceManager.GetString("str132", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str133() As String
            Get
                Return ResourceManager.GetString("str133", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str134() As String
            Get
                Return ResourceManager.GetString("str134", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str135() As String
            Get
                Return ResourceManager.GetString("str135", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str136() As String
            Get
                Return ResourceManager.GetString("str136", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str137() As String
            Get
                Return ResourceManager.GetString("str137", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str138() As String
            Get
                Return ResourceManager.GetString("str138", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str139() As String
            Get
                Return ResourceManager.GetString("str139", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str14() As String
            Get
                Return ResourceManager.GetString("str14", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str140() As String
            Get
                Return ResourceManager.GetString("str140", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str141() As String
            Get
                Return ResourceManager.GetString("str141", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str142() As String
            Get
                Return ResourceManager.GetString("str142", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str143() As String
            Get
                Return ResourceManager.GetString("str143", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str144() As String
            Get
                Return ResourceManager.GetString("str144", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str145() As String
            Get
                Return ResourceManager.GetString("str145", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str146() As String
            Get
                Return ResourceManager.GetString("str146", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str147() As String
            Get
                Return ResourceManager.GetString("str147", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str148() As String
            Get
                Return ResourceManager.GetString("str148", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str149() As String
            Get
                Return ResourceManager.GetString("str149", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str15() As String
            Get
                Return ResourceManager.GetString("str15", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str150() As String
            Get
                Return ResourceManager.GetString("str150", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str151() As String
            Get
                Return ResourceManager.GetString("str151", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str152() As String
            Get
                Return ResourceManager.GetString("str152", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str153() As String
            Get
                Return ResourceManager.GetString("str153", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str154() As String
            Get
                Return ResourceManager.GetString("str154", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str155() As String
            Get
                Return ResourceManager.GetString("str155", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str156() As String
            Get
                Return ResourceManager.GetString("str156", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str157() As String
            Get
                Return ResourceManager.GetString("str157", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str158() As String
            Get
                Return ResourceManager.GetString("str158", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str159() As String
            Get
                Return ResourceManager.GetString("str159", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str16() As String
            Get
                Return ResourceManager.GetString("str16", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str160() As String
            Get
                Return ResourceManager.GetString("str160", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str161() As String
            Get
                Return ResourceManager.GetString("str161", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str162() As String
            Get
                Return ResourceManager.GetString("str162", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str163() As String
            Get
                Return ResourceManager.GetString("str163", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str164() As String
            Get
                Return ResourceManager.GetString("str164", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str165() As String
            Get
                Return ResourceManager.GetString("str165", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str166() As String
            Get
                Return ResourceManager.GetString("str166", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str167() As String
            Get
                Return ResourceManager.GetString("str167", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str168() As String
            Get
                Return ResourceManager.GetString("str168", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str169() As String
            Get
                Return ResourceManager.GetString("str169", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str17() As String
            Get
                Return ResourceManager.GetString("str17", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str170() As String
            Get
                Return ResourceManager.GetString("str170", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str171() As String
            Get
                Return ResourceManager.GetString("str171", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str172() As String
            Get
                Return ResourceManager.GetString("str172", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str173() As String
            Get
                Return ResourceManager.GetString("str173", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str174() As String
            Get
                Return ResourceManager.GetString("str174", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str175() As String
            Get
                Return ResourceManager.GetString("str175", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str176() As String
            Get
                Return ResourceManager.GetString("str176", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str177() As String
            Get
                Return ResourceManager.GetString("str177", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str178() As String
            Get
                Return ResourceManager.GetString("str178", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str179() As String
            Get
                Return ResourceManager.GetString("str179", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str180() As String
            Get
                Return ResourceManager.GetString("str180", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str181() As String
            Get
                Return ResourceManager.GetString("str181", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str182() As String
            Get
                Return ResourceManager.GetString("str182", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str183() As String
            Get
                Return ResourceManager.GetString("str183", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str184() As String
            Get
                Return ResourceManager.GetString("str184", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str185() As String
            Get
                Return ResourceManager.GetString("str185", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str186() As String
            Get
                Return ResourceManager.GetString("str186", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str187() As String
            Get
                Return ResourceManager.GetString("str187", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str188() As String
            Get
                Return ResourceManager.GetString("str188", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str189() As String
            Get
                Return ResourceManager.GetString("str189", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str19() As String
            Get
                Return ResourceManager.GetString("str19", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str190() As String
            Get
                Return ResourceManager.GetString("str190", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str191() As String
            Get
                Return ResourceManager.GetString("str191", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str192() As String
            Get
                Return ResourceManager.GetString("str192", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str193() As String
            Get
                Return ResourceManager.GetString("str193", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str194() As String
            Get
                Return ResourceManager.GetString("str194", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str195() As String
            Get
                Return ResourceManager.GetString("str195", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str196() As String
            Get
                Return ResourceManager.GetString("str196", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str197() As String
            Get
                Return ResourceManager.GetString("str197", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str198() As String
            Get
                Return ResourceManager.GetString("str198", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str199() As String
            Get
                Return ResourceManager.GetString("str199", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2() As String
            Get
                Return ResourceManager.GetString("str2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str20() As String
            Get
                Return ResourceManager.GetString("str20", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str200() As String
            Get
                Return ResourceManager.GetString("str200", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str201() As String
            Get
                Return ResourceManager.GetString("str201", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str202() As String
            Get
                Return ResourceManager.GetString("str202", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str203() As String
            Get
                Return ResourceManager.GetString("str203", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str204() As String
            Get
                Return ResourceManager.GetString("str204", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str205() As String
            Get
                Return ResourceManager.GetString("str205", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str206() As String
            Get
                Return ResourceManager.GetString("str206", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str207() As String
            Get
                Return ResourceManager.GetString("str207", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str21() As String
            Get
                Return ResourceManager.GetString("str21", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str22() As String
            Get
                Return ResourceManager.GetString("str22", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str23() As String
            Get
                Return ResourceManager.GetString("str23", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str24() As String
            Get
                Return ResourceManager.GetString("str24", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str25() As String
            Get
                Return ResourceManager.GetString("str25", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str26() As String
            Get
                Return ResourceManager.GetString("str26", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str27() As String
            Get
                Return ResourceManager.GetString("str27", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str28() As String
            Get
                Return ResourceManager.GetString("str28", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str29() As String
            Get
                Return ResourceManager.GetString("str29", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str3() As String
            Get
                Return ResourceManager.GetString("str3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str30() As String
            Get
                Return ResourceManager.GetString("str30", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str31() As String
            Get
                Return ResourceManager.GetString("str31", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str32() As String
            Get
                Return ResourceManager.GetString("str32", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str33() As String
            Get
                Return ResourceManager.GetString("str33", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str34() As String
            Get
                Return ResourceManager.GetString("str34", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str35() As String
            Get
                Return ResourceManager.GetString("str35", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str36() As String
            Get
                Return ResourceManager.GetString("str36", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str37() As String
            Get
                Return ResourceManager.GetString("str37", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str38() As String
            Get
                Return ResourceManager.GetString("str38", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str39() As String
            Get
                Return ResourceManager.GetString("str39", resourceCulture)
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
        
        Friend ReadOnly Property str41() As String
            Get
                Return ResourceManager.GetString("str41", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str42() As String
            Get
                Return ResourceManager.GetString("str42", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str43() As String
            Get
                Return ResourceManager.GetString("str43", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str44() As String
            Get
                Return ResourceManager.GetString("str44", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str45() As String
            Get
                Return ResourceManager.GetString("str45", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str46() As String
            Get
                Return ResourceManager.GetString("str46", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str47() As String
            Get
                Return ResourceManager.GetString("str47", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str48() As String
            Get
                Return ResourceManager.GetString("str48", resourceCulture)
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
        
        Friend ReadOnly Property str50() As String
            Get
                Return ResourceManager.GetString("str50", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str502() As String
            Get
                Return ResourceManager.GetString("str502", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str503() As String
            Get
                Return ResourceManager.GetString("str503", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str505() As String
            Get
                Return ResourceManager.GetString("str505", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str506() As String
            Get
                Return ResourceManager.GetString("str506", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str508() As String
            Get
                Return ResourceManager.GetString("str508", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str51() As String
            Get
                Return ResourceManager.GetString("str51", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str510() As String
            Get
                Return ResourceManager.GetString("str510", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str511() As String
            Get
                Return ResourceManager.GetString("str511", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str512() As String
            Get
                Return ResourceManager.GetString("str512", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str513() As String
            Get
                Return ResourceManager.GetString("str513", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str514() As String
            Get
                Return ResourceManager.GetString("str514", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str515() As String
            Get
                Return ResourceManager.GetString("str515", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str516() As String
            Get
                Return ResourceManager.GetString("str516", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str517() As String
            Get
                Return ResourceManager.GetString("str517", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str519() As String
            Get
                Return ResourceManager.GetString("str519", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str52() As String
            Get
                Return ResourceManager.GetString("str52", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str520() As String
            Get
                Return ResourceManager.GetString("str520", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str521() As String
            Get
                Return ResourceManager.GetString("str521", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str522() As String
            Get
                Return ResourceManager.GetString("str522", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str523() As String
            Get
                Return ResourceManager.GetString("str523", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str524() As String
            Get
                Return ResourceManager.GetString("str524", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str525() As String
            Get
                Return ResourceManager.GetString("str525", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str526() As String
            Get
                Return ResourceManager.GetString("str526", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str527() As String
            Get
                Return ResourceManager.GetString("str527", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str528() As String
            Get
                Return ResourceManager.GetString("str528", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str529() As String
            Get
                Return ResourceManager.GetString("str529", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str53() As String
            Get
                Return ResourceManager.GetString("str53", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str530() As String
            Get
                Return ResourceManager.GetString("str530", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str531() As String
            Get
                Return ResourceManager.GetString("str531", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str532() As String
            Get
                Return ResourceManager.GetString("str532", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str533() As String
            Get
                Return ResourceManager.GetString("str533", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str534() As String
            Get
                Return ResourceManager.GetString("str534", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str535() As String
            Get
                Return ResourceManager.GetString("str535", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str536() As String
            Get
                Return ResourceManager.GetString("str536", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str537() As String
            Get
                Return ResourceManager.GetString("str537", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str538() As String
            Get
                Return ResourceManager.GetString("str538", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str539() As String
            Get
                Return ResourceManager.GetString("str539", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str54() As String
            Get
                Return ResourceManager.GetString("str54", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str540() As String
            Get
                Return ResourceManager.GetString("str540", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str541() As String
            Get
                Return ResourceManager.GetString("str541", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str542() As String
            Get
                Return ResourceManager.GetString("str542", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str543() As String
            Get
                Return ResourceManager.GetString("str543", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str544() As String
            Get
                Return ResourceManager.GetString("str544", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str545() As String
            Get
                Return ResourceManager.GetString("str545", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str546() As String
            Get
                Return ResourceManager.GetString("str546", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str547() As String
            Get
                Return ResourceManager.GetString("str547", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str548() As String
            Get
                Return ResourceManager.GetString("str548", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str549() As String
            Get
                Return ResourceManager.GetString("str549", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str55() As String
            Get
                Return ResourceManager.GetString("str55", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str550() As String
            Get
                Return ResourceManager.GetString("str550", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str551() As String
            Get
                Return ResourceManager.GetString("str551", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str552() As String
            Get
                Return ResourceManager.GetString("str552", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str553() As String
            Get
                Return ResourceManager.GetString("str553", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str554() As String
            Get
                Return ResourceManager.GetString("str554", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str555() As String
            Get
                Return ResourceManager.GetString("str555", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str556() As String
            Get
                Return ResourceManager.GetString("str556", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str557() As String
            Get
                Return ResourceManager.GetString("str557", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str558() As String
            Get
                Return ResourceManager.GetString("str558", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str559() As String
            Get
                Return ResourceManager.GetString("str559", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str56() As String
            Get
                Return ResourceManager.GetString("str56", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str560() As String
            Get
                Return ResourceManager.GetString("str560", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str561() As String
            Get
                Return ResourceManager.GetString("str561", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str562() As String
            Get
                Return ResourceManager.GetString("str562", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str563() As String
            Get
                Return ResourceManager.GetString("str563", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str564() As String
            Get
                Return ResourceManager.GetString("str564", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str565() As String
            Get
                Return ResourceManager.GetString("str565", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str566() As String
            Get
                Return ResourceManager.GetString("str566", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str567() As String
            Get
                Return ResourceManager.GetString("str567", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str568() As String
            Get
                Return ResourceManager.GetString("str568", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str569() As String
            Get
                Return ResourceManager.GetString("str569", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str57() As String
            Get
                Return ResourceManager.GetString("str57", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str570() As String
            Get
                Return ResourceManager.GetString("str570", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str571() As String
            Get
                Return ResourceManager.GetString("str571", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str572() As String
            Get
                Return ResourceManager.GetString("str572", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str573() As String
            Get
                Return ResourceManager.GetString("str573", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str574() As String
            Get
                Return ResourceManager.GetString("str574", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str575() As String
            Get
                Return ResourceManager.GetString("str575", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str576() As String
            Get
                Return ResourceManager.GetString("str576", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str577() As String
            Get
                Return ResourceManager.GetString("str577", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str578() As String
            Get
                Return ResourceManager.GetString("str578", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str579() As String
            Get
                Return ResourceManager.GetString("str579", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str58() As String
            Get
                Return ResourceManager.GetString("str58", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str580() As String
            Get
                Return ResourceManager.GetString("str580", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str581() As String
            Get
                Return ResourceManager.GetString("str581", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str582() As String
            Get
                Return ResourceManager.GetString("str582", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str583() As String
            Get
                Return ResourceManager.GetString("str583", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str584() As String
            Get
                Return ResourceManager.GetString("str584", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str585() As String
            Get
                Return ResourceManager.GetString("str585", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str586() As String
            Get
                Return ResourceManager.GetString("str586", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str587() As String
            Get
                Return ResourceManager.GetString("str587", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str588() As String
            Get
                Return ResourceManager.GetString("str588", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str589() As String
            Get
                Return ResourceManager.GetString("str589", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str59() As String
            Get
                Return ResourceManager.GetString("str59", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str590() As String
            Get
                Return ResourceManager.GetString("str590", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str591() As String
            Get
                Return ResourceManager.GetString("str591", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str592() As String
            Get
                Return ResourceManager.GetString("str592", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str593() As String
            Get
                Return ResourceManager.GetString("str593", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str594() As String
            Get
                Return ResourceManager.GetString("str594", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str595() As String
            Get
                Return ResourceManager.GetString("str595", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str596() As String
            Get
                Return ResourceManager.GetString("str596", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str597() As String
            Get
                Return ResourceManager.GetString("str597", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str598() As String
            Get
                Return ResourceManager.GetString("str598", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str599() As String
            Get
                Return ResourceManager.GetString("str599", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str6() As String
            Get
                Return ResourceManager.GetString("str6", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str60() As String
            Get
                Return ResourceManager.GetString("str60", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str600() As String
            Get
                Return ResourceManager.GetString("str600", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str601() As String
            Get
                Return ResourceManager.GetString("str601", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str603() As String
            Get
                Return ResourceManager.GetString("str603", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str604() As String
            Get
                Return ResourceManager.GetString("str604", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str605() As String
            Get
                Return ResourceManager.GetString("str605", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str606() As String
            Get
                Return ResourceManager.GetString("str606", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str607() As String
            Get
                Return ResourceManager.GetString("str607", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str608() As String
            Get
                Return ResourceManager.GetString("str608", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str609() As String
            Get
                Return ResourceManager.GetString("str609", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str61() As String
            Get
                Return ResourceManager.GetString("str61", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str610() As String
            Get
                Return ResourceManager.GetString("str610", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str611() As String
            Get
                Return ResourceManager.GetString("str611", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str613() As String
            Get
                Return ResourceManager.GetString("str613", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str614() As String
            Get
                Return ResourceManager.GetString("str614", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str615() As String
            Get
                Return ResourceManager.GetString("str615", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str616() As String
            Get
                Return ResourceManager.GetString("str616", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str617() As String
            Get
                Return ResourceManager.GetString("str617", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str618() As String
            Get
                Return ResourceManager.GetString("str618", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str619() As String
            Get
                Return ResourceManager.GetString("str619", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str62() As String
            Get
                Return ResourceManager.GetString("str62", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str620() As String
            Get
                Return ResourceManager.GetString("str620", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str621() As String
            Get
                Return ResourceManager.GetString("str621", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str622() As String
            Get
                Return ResourceManager.GetString("str622", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str623() As String
            Get
                Return ResourceManager.GetString("str623", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str624() As String
            Get
                Return ResourceManager.GetString("str624", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str625() As String
            Get
                Return ResourceManager.GetString("str625", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str626() As String
            Get
                Return ResourceManager.GetString("str626", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str627() As String
            Get
                Return ResourceManager.GetString("str627", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str628() As String
            Get
                Return ResourceManager.GetString("str628", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str629() As String
            Get
                Return ResourceManager.GetString("str629", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str63() As String
            Get
                Return ResourceManager.GetString("str63", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str630() As String
            Get
                Return ResourceManager.GetString("str630", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str631() As String
            Get
                Return ResourceManager.GetString("str631", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str632() As String
            Get
                Return ResourceManager.GetString("str632", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str633() As String
            Get
                Return ResourceManager.GetString("str633", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str634() As String
            Get
                Return ResourceManager.GetString("str634", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str635() As String
            Get
                Return ResourceManager.GetString("str635", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str636() As String
            Get
                Return ResourceManager.GetString("str636", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str637() As String
            Get
                Return ResourceManager.GetString("str637", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str638() As String
            Get
                Return ResourceManager.GetString("str638", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str639() As String
            Get
                Return ResourceManager.GetString("str639", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str64() As String
            Get
                Return ResourceManager.GetString("str64", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str640() As String
            Get
                Return ResourceManager.GetString("str640", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str641() As String
            Get
                Return ResourceManager.GetString("str641", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str642() As String
            Get
                Return ResourceManager.GetString("str642", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str643() As String
            Get
                Return ResourceManager.GetString("str643", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str644() As String
            Get
                Return ResourceManager.GetString("str644", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str645() As String
            Get
                Return ResourceManager.GetString("str645", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str646() As String
            Get
                Return ResourceManager.GetString("str646", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str647() As String
            Get
                Return ResourceManager.GetString("str647", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str648() As String
            Get
                Return ResourceManager.GetString("str648", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str649() As String
            Get
                Return ResourceManager.GetString("str649", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str65() As String
            Get
                Return ResourceManager.GetString("str65", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str650() As String
            Get
                Return ResourceManager.GetString("str650", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str651() As String
            Get
                Return ResourceManager.GetString("str651", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str652() As String
            Get
                Return ResourceManager.GetString("str652", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str653() As String
            Get
                Return ResourceManager.GetString("str653", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str654() As String
            Get
                Return ResourceManager.GetString("str654", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str655() As String
            Get
                Return ResourceManager.GetString("str655", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str656() As String
            Get
                Return ResourceManager.GetString("str656", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str657() As String
            Get
                Return ResourceManager.GetString("str657", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str658() As String
            Get
                Return ResourceManager.GetString("str658", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str659() As String
            Get
                Return ResourceManager.GetString("str659", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str66() As String
            Get
                Return ResourceManager.GetString("str66", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str660() As String
            Get
                Return ResourceManager.GetString("str660", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str661() As String
            Get
                Return ResourceManager.GetString("str661", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str662() As String
            Get
                Return ResourceManager.GetString("str662", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str663() As String
            Get
                Return ResourceManager.GetString("str663", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str664() As String
            Get
                Return ResourceManager.GetString("str664", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str665() As String
            Get
                Return ResourceManager.GetString("str665", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str666() As String
            Get
                Return ResourceManager.GetString("str666", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str667() As String
            Get
                Return ResourceManager.GetString("str667", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str668() As String
            Get
                Return ResourceManager.GetString("str668", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str669() As String
            Get
                Return ResourceManager.GetString("str669", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str67() As String
            Get
                Return ResourceManager.GetString("str67", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str670() As String
            Get
                Return ResourceManager.GetString("str670", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str671() As String
            Get
                Return ResourceManager.GetString("str671", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str672() As String
            Get
                Return ResourceManager.GetString("str672", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str673() As String
            Get
                Return ResourceManager.GetString("str673", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str674() As String
            Get
                Return ResourceManager.GetString("str674", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str675() As String
            Get
                Return ResourceManager.GetString("str675", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str676() As String
            Get
                Return ResourceManager.GetString("str676", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str677() As String
            Get
                Return ResourceManager.GetString("str677", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str678() As String
            Get
                Return ResourceManager.GetString("str678", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str679() As String
            Get
                Return ResourceManager.GetString("str679", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str68() As String
            Get
                Return ResourceManager.GetString("str68", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str680() As String
            Get
                Return ResourceManager.GetString("str680", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str681() As String
            Get
                Return ResourceManager.GetString("str681", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str682() As String
            Get
                Return ResourceManager.GetString("str682", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str683() As String
            Get
                Return ResourceManager.GetString("str683", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str684() As String
            Get
                Return ResourceManager.GetString("str684", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str685() As String
            Get
                Return ResourceManager.GetString("str685", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str686() As String
            Get
                Return ResourceManager.GetString("str686", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str687() As String
            Get
                Return ResourceManager.GetString("str687", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str689() As String
            Get
                Return ResourceManager.GetString("str689", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str69() As String
            Get
                Return ResourceManager.GetString("str69", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str690() As String
            Get
                Return ResourceManager.GetString("str690", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str691() As String
            Get
                Return ResourceManager.GetString("str691", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str692() As String
            Get
                Return ResourceManager.GetString("str692", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str693() As String
            Get
                Return ResourceManager.GetString("str693", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str694() As String
            Get
                Return ResourceManager.GetString("str694", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str695() As String
            Get
                Return ResourceManager.GetString("str695", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str696() As String
            Get
                Return ResourceManager.GetString("str696", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str697() As String
            Get
                Return ResourceManager.GetString("str697", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str698() As String
            Get
                Return ResourceManager.GetString("str698", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str699() As String
            Get
                Return ResourceManager.GetString("str699", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str70() As String
            Get
                Return ResourceManager.GetString("str70", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str700() As String
            Get
                Return ResourceManager.GetString("str700", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str701() As String
            Get
                Return ResourceManager.GetString("str701", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str702() As String
            Get
                Return ResourceManager.GetString("str702", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str703() As String
            Get
                Return ResourceManager.GetString("str703", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str704() As String
            Get
                Return ResourceManager.GetString("str704", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str705() As String
            Get
                Return ResourceManager.GetString("str705", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str706() As String
            Get
                Return ResourceManager.GetString("str706", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str707() As String
            Get
                Return ResourceManager.GetString("str707", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str71() As String
            Get
                Return ResourceManager.GetString("str71", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str72() As String
            Get
                Return ResourceManager.GetString("str72", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str73() As String
            Get
                Return ResourceManager.GetString("str73", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str74() As String
            Get
                Return ResourceManager.GetString("str74", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str75() As String
            Get
                Return ResourceManager.GetString("str75", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str76() As String
            Get
                Return ResourceManager.GetString("str76", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str77() As String
            Get
                Return ResourceManager.GetString("str77", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str78() As String
            Get
                Return ResourceManager.GetString("str78", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str79() As String
            Get
                Return ResourceManager.GetString("str79", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str8() As String
            Get
                Return ResourceManager.GetString("str8", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str80() As String
            Get
                Return ResourceManager.GetString("str80", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str81() As String
            Get
                Return ResourceManager.GetString("str81", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str82() As String
            Get
                Return ResourceManager.GetString("str82", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str83() As String
            Get
                Return ResourceManager.GetString("str83", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str84() As String
            Get
                Return ResourceManager.GetString("str84", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str85() As String
            Get
                Return ResourceManager.GetString("str85", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str86() As String
            Get
                Return ResourceManager.GetString("str86", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str87() As String
            Get
                Return ResourceManager.GetString("str87", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str88() As String
            Get
                Return ResourceManager.GetString("str88", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str89() As String
            Get
                Return ResourceManager.GetString("str89", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str90() As String
            Get
                Return ResourceManager.GetString("str90", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str91() As String
            Get
                Return ResourceManager.GetString("str91", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str92() As String
            Get
                Return ResourceManager.GetString("str92", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str93() As String
            Get
                Return ResourceManager.GetString("str93", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str94() As String
            Get
                Return ResourceManager.GetString("str94", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str95() As String
            Get
                Return ResourceManager.GetString("str95", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str96() As String
            Get
                Return ResourceManager.GetString("str96", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str97() As String
            Get
                Return ResourceManager.GetString("str97", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str98() As String
            Get
                Return ResourceManager.GetString("str98", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str99() As String
            Get
                Return ResourceManager.GetString("str99", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
