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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DortaDor.Resources", GetType(Resources).Assembly)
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

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico1", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico10() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico11() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico11", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico12() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico12", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico13() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico13", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico14() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico14", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico15() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico15", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico17() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico17", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico20() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico20", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico21() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico21", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico22() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico22", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico23() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico23", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico25() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico25", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico26() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico26", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico27() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico27", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico28() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico28", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico29() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico29", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico3() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico3", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico30() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico30", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico31() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico31", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico32() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico32", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico33() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico33", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico34() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico34", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico35() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico35", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico36() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico36", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico37() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico37", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico38() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico38", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico39() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico39", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico4() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico4", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico40() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico40", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico41() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico41", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico43() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico43", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico44() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico44", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico45() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico45", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico46() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico46", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico47() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico47", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico48() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico48", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico5() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico5", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico50() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico50", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico51() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico51", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico52() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico52", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico53() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico53", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico54() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico54", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico55() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico55", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico56() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico56", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico57() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico57", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico58() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico58", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico59() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico59", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico6() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico6", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico60() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico60", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico61() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico61", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico62() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico62", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico63() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico63", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico64() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico64", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico65() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico65", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico66() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico66", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico67() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico67", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico7() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico7", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico70() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico70", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico72() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico72", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico73() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico73", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico74() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico74", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico75() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico75", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico76() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico76", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico77() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico77", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico78() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico78", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico79() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico79", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico8() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico8", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico80() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico80", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico83() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico83", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico84() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico84", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico85() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico85", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico87() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico87", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico88() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico88", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico9() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico9", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico90() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico90", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico98() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico98", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ico99() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico99", resourceCulture)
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

        Friend ReadOnly Property str102() As String
            Get
                Return ResourceManager.GetString("str102", resourceCulture)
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

        Friend ReadOnly Property str112() As String
            Get
                Return ResourceManager.GetString("str112", resourceCulture)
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

        Friend ReadOnly Property str18() As String
            Get
                Return ResourceManager.GetString("str18", resourceCulture)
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

        Friend ReadOnly Property str208() As String
            Get
                Return ResourceManager.GetString("str208", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str209() As String
            Get
                Return ResourceManager.GetString("str209", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str21() As String
            Get
                Return ResourceManager.GetString("str21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str210() As String
            Get
                Return ResourceManager.GetString("str210", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str211() As String
            Get
                Return ResourceManager.GetString("str211", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str212() As String
            Get
                Return ResourceManager.GetString("str212", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str213() As String
            Get
                Return ResourceManager.GetString("str213", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str214() As String
            Get
                Return ResourceManager.GetString("str214", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str215() As String
            Get
                Return ResourceManager.GetString("str215", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str216() As String
            Get
                Return ResourceManager.GetString("str216", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str217() As String
            Get
                Return ResourceManager.GetString("str217", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str218() As String
            Get
                Return ResourceManager.GetString("str218", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str219() As String
            Get
                Return ResourceManager.GetString("str219", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str22() As String
            Get
                Return ResourceManager.GetString("str22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str220() As String
            Get
                Return ResourceManager.GetString("str220", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str221() As String
            Get
                Return ResourceManager.GetString("str221", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str222() As String
            Get
                Return ResourceManager.GetString("str222", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str223() As String
            Get
                Return ResourceManager.GetString("str223", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str224() As String
            Get
                Return ResourceManager.GetString("str224", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str225() As String
            Get
                Return ResourceManager.GetString("str225", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str226() As String
            Get
                Return ResourceManager.GetString("str226", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str227() As String
            Get
                Return ResourceManager.GetString("str227", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str228() As String
            Get
                Return ResourceManager.GetString("str228", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str229() As String
            Get
                Return ResourceManager.GetString("str229", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str23() As String
            Get
                Return ResourceManager.GetString("str23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str230() As String
            Get
                Return ResourceManager.GetString("str230", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str231() As String
            Get
                Return ResourceManager.GetString("str231", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str232() As String
            Get
                Return ResourceManager.GetString("str232", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str233() As String
            Get
                Return ResourceManager.GetString("str233", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str234() As String
            Get
                Return ResourceManager.GetString("str234", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str235() As String
            Get
                Return ResourceManager.GetString("str235", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str236() As String
            Get
                Return ResourceManager.GetString("str236", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str237() As String
            Get
                Return ResourceManager.GetString("str237", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str238() As String
            Get
                Return ResourceManager.GetString("str238", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str239() As String
            Get
                Return ResourceManager.GetString("str239", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str24() As String
            Get
                Return ResourceManager.GetString("str24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str240() As String
            Get
                Return ResourceManager.GetString("str240", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str241() As String
            Get
                Return ResourceManager.GetString("str241", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str242() As String
            Get
                Return ResourceManager.GetString("str242", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str243() As String
            Get
                Return ResourceManager.GetString("str243", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str244() As String
            Get
                Return ResourceManager.GetString("str244", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str245() As String
            Get
                Return ResourceManager.GetString("str245", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str246() As String
            Get
                Return ResourceManager.GetString("str246", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str247() As String
            Get
                Return ResourceManager.GetString("str247", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str248() As String
            Get
                Return ResourceManager.GetString("str248", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str249() As String
            Get
                Return ResourceManager.GetString("str249", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str25() As String
            Get
                Return ResourceManager.GetString("str25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str250() As String
            Get
                Return ResourceManager.GetString("str250", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str251() As String
            Get
                Return ResourceManager.GetString("str251", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str252() As String
            Get
                Return ResourceManager.GetString("str252", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str253() As String
            Get
                Return ResourceManager.GetString("str253", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str254() As String
            Get
                Return ResourceManager.GetString("str254", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str255() As String
            Get
                Return ResourceManager.GetString("str255", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str256() As String
            Get
                Return ResourceManager.GetString("str256", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str257() As String
            Get
                Return ResourceManager.GetString("str257", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str258() As String
            Get
                Return ResourceManager.GetString("str258", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str259() As String
            Get
                Return ResourceManager.GetString("str259", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str26() As String
            Get
                Return ResourceManager.GetString("str26", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str260() As String
            Get
                Return ResourceManager.GetString("str260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str261() As String
            Get
                Return ResourceManager.GetString("str261", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str262() As String
            Get
                Return ResourceManager.GetString("str262", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str263() As String
            Get
                Return ResourceManager.GetString("str263", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str264() As String
            Get
                Return ResourceManager.GetString("str264", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str265() As String
            Get
                Return ResourceManager.GetString("str265", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str266() As String
            Get
                Return ResourceManager.GetString("str266", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str267() As String
            Get
                Return ResourceManager.GetString("str267", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str268() As String
            Get
                Return ResourceManager.GetString("str268", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str269() As String
            Get
                Return ResourceManager.GetString("str269", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str27() As String
            Get
                Return ResourceManager.GetString("str27", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str270() As String
            Get
                Return ResourceManager.GetString("str270", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str271() As String
            Get
                Return ResourceManager.GetString("str271", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str272() As String
            Get
                Return ResourceManager.GetString("str272", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str273() As String
            Get
                Return ResourceManager.GetString("str273", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str274() As String
            Get
                Return ResourceManager.GetString("str274", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str275() As String
            Get
                Return ResourceManager.GetString("str275", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str276() As String
            Get
                Return ResourceManager.GetString("str276", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str277() As String
            Get
                Return ResourceManager.GetString("str277", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str278() As String
            Get
                Return ResourceManager.GetString("str278", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str279() As String
            Get
                Return ResourceManager.GetString("str279", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str28() As String
            Get
                Return ResourceManager.GetString("str28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str280() As String
            Get
                Return ResourceManager.GetString("str280", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str281() As String
            Get
                Return ResourceManager.GetString("str281", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str282() As String
            Get
                Return ResourceManager.GetString("str282", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str283() As String
            Get
                Return ResourceManager.GetString("str283", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str284() As String
            Get
                Return ResourceManager.GetString("str284", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str285() As String
            Get
                Return ResourceManager.GetString("str285", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str286() As String
            Get
                Return ResourceManager.GetString("str286", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str287() As String
            Get
                Return ResourceManager.GetString("str287", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str288() As String
            Get
                Return ResourceManager.GetString("str288", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str289() As String
            Get
                Return ResourceManager.GetString("str289", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str29() As String
            Get
                Return ResourceManager.GetString("str29", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str290() As String
            Get
                Return ResourceManager.GetString("str290", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str291() As String
            Get
                Return ResourceManager.GetString("str291", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str292() As String
            Get
                Return ResourceManager.GetString("str292", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str293() As String
            Get
                Return ResourceManager.GetString("str293", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str294() As String
            Get
                Return ResourceManager.GetString("str294", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str295() As String
            Get
                Return ResourceManager.GetString("str295", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str296() As String
            Get
                Return ResourceManager.GetString("str296", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str297() As String
            Get
                Return ResourceManager.GetString("str297", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str298() As String
            Get
                Return ResourceManager.GetString("str298", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str299() As String
            Get
                Return ResourceManager.GetString("str299", resourceCulture)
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

        Friend ReadOnly Property str300() As String
            Get
                Return ResourceManager.GetString("str300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str301() As String
            Get
                Return ResourceManager.GetString("str301", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str302() As String
            Get
                Return ResourceManager.GetString("str302", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str303() As String
            Get
                Return ResourceManager.GetString("str303", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str304() As String
            Get
                Return ResourceManager.GetString("str304", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str305() As String
            Get
                Return ResourceManager.GetString("str305", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str306() As String
            Get
                Return ResourceManager.GetString("str306", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str307() As String
            Get
                Return ResourceManager.GetString("str307", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str308() As String
            Get
                Return ResourceManager.GetString("str308", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str309() As String
            Get
                Return ResourceManager.GetString("str309", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str31() As String
            Get
                Return ResourceManager.GetString("str31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str310() As String
            Get
                Return ResourceManager.GetString("str310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str311() As String
            Get
                Return ResourceManager.GetString("str311", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str312() As String
            Get
                Return ResourceManager.GetString("str312", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str313() As String
            Get
                Return ResourceManager.GetString("str313", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str314() As String
            Get
                Return ResourceManager.GetString("str314", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str315() As String
            Get
                Return ResourceManager.GetString("str315", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str316() As String
            Get
                Return ResourceManager.GetString("str316", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str317() As String
            Get
                Return ResourceManager.GetString("str317", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str318() As String
            Get
                Return ResourceManager.GetString("str318", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str319() As String
            Get
                Return ResourceManager.GetString("str319", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str32() As String
            Get
                Return ResourceManager.GetString("str32", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str320() As String
            Get
                Return ResourceManager.GetString("str320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str321() As String
            Get
                Return ResourceManager.GetString("str321", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str322() As String
            Get
                Return ResourceManager.GetString("str322", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str323() As String
            Get
                Return ResourceManager.GetString("str323", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str324() As String
            Get
                Return ResourceManager.GetString("str324", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str325() As String
            Get
                Return ResourceManager.GetString("str325", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str326() As String
            Get
                Return ResourceManager.GetString("str326", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str327() As String
            Get
                Return ResourceManager.GetString("str327", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str328() As String
            Get
                Return ResourceManager.GetString("str328", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str329() As String
            Get
                Return ResourceManager.GetString("str329", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str33() As String
            Get
                Return ResourceManager.GetString("str33", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str330() As String
            Get
                Return ResourceManager.GetString("str330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str331() As String
            Get
                Return ResourceManager.GetString("str331", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str332() As String
            Get
                Return ResourceManager.GetString("str332", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str333() As String
            Get
                Return ResourceManager.GetString("str333", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str334() As String
            Get
                Return ResourceManager.GetString("str334", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str335() As String
            Get
                Return ResourceManager.GetString("str335", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str336() As String
            Get
                Return ResourceManager.GetString("str336", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str337() As String
            Get
                Return ResourceManager.GetString("str337", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str338() As String
            Get
                Return ResourceManager.GetString("str338", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str339() As String
            Get
                Return ResourceManager.GetString("str339", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str34() As String
            Get
                Return ResourceManager.GetString("str34", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str340() As String
            Get
                Return ResourceManager.GetString("str340", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str341() As String
            Get
                Return ResourceManager.GetString("str341", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str342() As String
            Get
                Return ResourceManager.GetString("str342", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str343() As String
            Get
                Return ResourceManager.GetString("str343", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str344() As String
            Get
                Return ResourceManager.GetString("str344", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str345() As String
            Get
                Return ResourceManager.GetString("str345", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str346() As String
            Get
                Return ResourceManager.GetString("str346", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str347() As String
            Get
                Return ResourceManager.GetString("str347", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str348() As String
            Get
                Return ResourceManager.GetString("str348", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str349() As String
            Get
                Return ResourceManager.GetString("str349", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str35() As String
            Get
                Return ResourceManager.GetString("str35", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str350() As String
            Get
                Return ResourceManager.GetString("str350", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str351() As String
            Get
                Return ResourceManager.GetString("str351", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str352() As String
            Get
                Return ResourceManager.GetString("str352", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str353() As String
            Get
                Return ResourceManager.GetString("str353", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str354() As String
            Get
                Return ResourceManager.GetString("str354", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str355() As String
            Get
                Return ResourceManager.GetString("str355", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str356() As String
            Get
                Return ResourceManager.GetString("str356", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str357() As String
            Get
                Return ResourceManager.GetString("str357", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str358() As String
            Get
                Return ResourceManager.GetString("str358", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str359() As String
            Get
                Return ResourceManager.GetString("str359", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str36() As String
            Get
                Return ResourceManager.GetString("str36", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str360() As String
            Get
                Return ResourceManager.GetString("str360", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str361() As String
            Get
                Return ResourceManager.GetString("str361", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str362() As String
            Get
                Return ResourceManager.GetString("str362", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str363() As String
            Get
                Return ResourceManager.GetString("str363", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str364() As String
            Get
                Return ResourceManager.GetString("str364", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str365() As String
            Get
                Return ResourceManager.GetString("str365", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str366() As String
            Get
                Return ResourceManager.GetString("str366", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str37() As String
            Get
                Return ResourceManager.GetString("str37", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str372() As String
            Get
                Return ResourceManager.GetString("str372", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str38() As String
            Get
                Return ResourceManager.GetString("str38", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str382() As String
            Get
                Return ResourceManager.GetString("str382", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str387() As String
            Get
                Return ResourceManager.GetString("str387", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str388() As String
            Get
                Return ResourceManager.GetString("str388", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str389() As String
            Get
                Return ResourceManager.GetString("str389", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str39() As String
            Get
                Return ResourceManager.GetString("str39", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str390() As String
            Get
                Return ResourceManager.GetString("str390", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str391() As String
            Get
                Return ResourceManager.GetString("str391", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str392() As String
            Get
                Return ResourceManager.GetString("str392", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str393() As String
            Get
                Return ResourceManager.GetString("str393", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str394() As String
            Get
                Return ResourceManager.GetString("str394", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str395() As String
            Get
                Return ResourceManager.GetString("str395", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str396() As String
            Get
                Return ResourceManager.GetString("str396", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str397() As String
            Get
                Return ResourceManager.GetString("str397", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str398() As String
            Get
                Return ResourceManager.GetString("str398", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str399() As String
            Get
                Return ResourceManager.GetString("str399", resourceCulture)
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

        Friend ReadOnly Property str400() As String
            Get
                Return ResourceManager.GetString("str400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str401() As String
            Get
                Return ResourceManager.GetString("str401", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str402() As String
            Get
                Return ResourceManager.GetString("str402", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str403() As String
            Get
                Return ResourceManager.GetString("str403", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str404() As String
            Get
                Return ResourceManager.GetString("str404", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str405() As String
            Get
                Return ResourceManager.GetString("str405", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str406() As String
            Get
                Return ResourceManager.GetString("str406", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str407() As String
            Get
                Return ResourceManager.GetString("str407", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str408() As String
            Get
                Return ResourceManager.GetString("str408", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str409() As String
            Get
                Return ResourceManager.GetString("str409", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str41() As String
            Get
                Return ResourceManager.GetString("str41", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str410() As String
            Get
                Return ResourceManager.GetString("str410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str411() As String
            Get
                Return ResourceManager.GetString("str411", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str412() As String
            Get
                Return ResourceManager.GetString("str412", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str413() As String
            Get
                Return ResourceManager.GetString("str413", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str414() As String
            Get
                Return ResourceManager.GetString("str414", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str415() As String
            Get
                Return ResourceManager.GetString("str415", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str416() As String
            Get
                Return ResourceManager.GetString("str416", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str417() As String
            Get
                Return ResourceManager.GetString("str417", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str418() As String
            Get
                Return ResourceManager.GetString("str418", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str419() As String
            Get
                Return ResourceManager.GetString("str419", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str42() As String
            Get
                Return ResourceManager.GetString("str42", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str420() As String
            Get
                Return ResourceManager.GetString("str420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str421() As String
            Get
                Return ResourceManager.GetString("str421", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str422() As String
            Get
                Return ResourceManager.GetString("str422", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str423() As String
            Get
                Return ResourceManager.GetString("str423", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str424() As String
            Get
                Return ResourceManager.GetString("str424", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str425() As String
            Get
                Return ResourceManager.GetString("str425", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str426() As String
            Get
                Return ResourceManager.GetString("str426", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str427() As String
            Get
                Return ResourceManager.GetString("str427", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str428() As String
            Get
                Return ResourceManager.GetString("str428", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str429() As String
            Get
                Return ResourceManager.GetString("str429", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str43() As String
            Get
                Return ResourceManager.GetString("str43", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str430() As String
            Get
                Return ResourceManager.GetString("str430", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str431() As String
            Get
                Return ResourceManager.GetString("str431", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str432() As String
            Get
                Return ResourceManager.GetString("str432", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str433() As String
            Get
                Return ResourceManager.GetString("str433", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str434() As String
            Get
                Return ResourceManager.GetString("str434", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str435() As String
            Get
                Return ResourceManager.GetString("str435", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str436() As String
            Get
                Return ResourceManager.GetString("str436", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str437() As String
            Get
                Return ResourceManager.GetString("str437", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str438() As String
            Get
                Return ResourceManager.GetString("str438", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str439() As String
            Get
                Return ResourceManager.GetString("str439", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str44() As String
            Get
                Return ResourceManager.GetString("str44", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str440() As String
            Get
                Return ResourceManager.GetString("str440", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str441() As String
            Get
                Return ResourceManager.GetString("str441", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str442() As String
            Get
                Return ResourceManager.GetString("str442", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str443() As String
            Get
                Return ResourceManager.GetString("str443", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str444() As String
            Get
                Return ResourceManager.GetString("str444", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str445() As String
            Get
                Return ResourceManager.GetString("str445", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str446() As String
            Get
                Return ResourceManager.GetString("str446", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str447() As String
            Get
                Return ResourceManager.GetString("str447", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str448() As String
            Get
                Return ResourceManager.GetString("str448", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str449() As String
            Get
                Return ResourceManager.GetString("str449", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str45() As String
            Get
                Return ResourceManager.GetString("str45", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str450() As String
            Get
                Return ResourceManager.GetString("str450", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str451() As String
            Get
                Return ResourceManager.GetString("str451", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str452() As String
            Get
                Return ResourceManager.GetString("str452", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str453() As String
            Get
                Return ResourceManager.GetString("str453", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str454() As String
            Get
                Return ResourceManager.GetString("str454", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str455() As String
            Get
                Return ResourceManager.GetString("str455", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str456() As String
            Get
                Return ResourceManager.GetString("str456", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str457() As String
            Get
                Return ResourceManager.GetString("str457", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str458() As String
            Get
                Return ResourceManager.GetString("str458", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str459() As String
            Get
                Return ResourceManager.GetString("str459", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str46() As String
            Get
                Return ResourceManager.GetString("str46", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str460() As String
            Get
                Return ResourceManager.GetString("str460", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str461() As String
            Get
                Return ResourceManager.GetString("str461", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str462() As String
            Get
                Return ResourceManager.GetString("str462", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str463() As String
            Get
                Return ResourceManager.GetString("str463", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str464() As String
            Get
                Return ResourceManager.GetString("str464", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str465() As String
            Get
                Return ResourceManager.GetString("str465", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str466() As String
            Get
                Return ResourceManager.GetString("str466", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str467() As String
            Get
                Return ResourceManager.GetString("str467", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str468() As String
            Get
                Return ResourceManager.GetString("str468", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str469() As String
            Get
                Return ResourceManager.GetString("str469", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str47() As String
            Get
                Return ResourceManager.GetString("str47", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str470() As String
            Get
                Return ResourceManager.GetString("str470", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str471() As String
            Get
                Return ResourceManager.GetString("str471", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str472() As String
            Get
                Return ResourceManager.GetString("str472", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str473() As String
            Get
                Return ResourceManager.GetString("str473", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str474() As String
            Get
                Return ResourceManager.GetString("str474", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str475() As String
            Get
                Return ResourceManager.GetString("str475", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str476() As String
            Get
                Return ResourceManager.GetString("str476", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str477() As String
            Get
                Return ResourceManager.GetString("str477", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str478() As String
            Get
                Return ResourceManager.GetString("str478", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str479() As String
            Get
                Return ResourceManager.GetString("str479", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str48() As String
            Get
                Return ResourceManager.GetString("str48", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str480() As String
            Get
                Return ResourceManager.GetString("str480", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str481() As String
            Get
                Return ResourceManager.GetString("str481", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str482() As String
            Get
                Return ResourceManager.GetString("str482", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str483() As String
            Get
                Return ResourceManager.GetString("str483", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str484() As String
            Get
                Return ResourceManager.GetString("str484", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str485() As String
            Get
                Return ResourceManager.GetString("str485", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str486() As String
            Get
                Return ResourceManager.GetString("str486", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str487() As String
            Get
                Return ResourceManager.GetString("str487", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str488() As String
            Get
                Return ResourceManager.GetString("str488", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str489() As String
            Get
                Return ResourceManager.GetString("str489", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str49() As String
            Get
                Return ResourceManager.GetString("str49", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str490() As String
            Get
                Return ResourceManager.GetString("str490", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str491() As String
            Get
                Return ResourceManager.GetString("str491", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str492() As String
            Get
                Return ResourceManager.GetString("str492", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str493() As String
            Get
                Return ResourceManager.GetString("str493", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str494() As String
            Get
                Return ResourceManager.GetString("str494", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str495() As String
            Get
                Return ResourceManager.GetString("str495", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str496() As String
            Get
                Return ResourceManager.GetString("str496", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str497() As String
            Get
                Return ResourceManager.GetString("str497", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str498() As String
            Get
                Return ResourceManager.GetString("str498", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str499() As String
            Get
                Return ResourceManager.GetString("str499", resourceCulture)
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

        Friend ReadOnly Property str500() As String
            Get
                Return ResourceManager.GetString("str500", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5002() As String
            Get
                Return ResourceManager.GetString("str5002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5003() As String
            Get
                Return ResourceManager.GetString("str5003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5004() As String
            Get
                Return ResourceManager.GetString("str5004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5005() As String
            Get
                Return ResourceManager.GetString("str5005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5006() As String
            Get
                Return ResourceManager.GetString("str5006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5007() As String
            Get
                Return ResourceManager.GetString("str5007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5008() As String
            Get
                Return ResourceManager.GetString("str5008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5009() As String
            Get
                Return ResourceManager.GetString("str5009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str501() As String
            Get
                Return ResourceManager.GetString("str501", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5010() As String
            Get
                Return ResourceManager.GetString("str5010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5011() As String
            Get
                Return ResourceManager.GetString("str5011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5012() As String
            Get
                Return ResourceManager.GetString("str5012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5013() As String
            Get
                Return ResourceManager.GetString("str5013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5014() As String
            Get
                Return ResourceManager.GetString("str5014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5015() As String
            Get
                Return ResourceManager.GetString("str5015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5016() As String
            Get
                Return ResourceManager.GetString("str5016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5017() As String
            Get
                Return ResourceManager.GetString("str5017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5018() As String
            Get
                Return ResourceManager.GetString("str5018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5019() As String
            Get
                Return ResourceManager.GetString("str5019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str502() As String
            Get
                Return ResourceManager.GetString("str502", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5020() As String
            Get
                Return ResourceManager.GetString("str5020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5021() As String
            Get
                Return ResourceManager.GetString("str5021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5022() As String
            Get
                Return ResourceManager.GetString("str5022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5023() As String
            Get
                Return ResourceManager.GetString("str5023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5024() As String
            Get
                Return ResourceManager.GetString("str5024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5025() As String
            Get
                Return ResourceManager.GetString("str5025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5026() As String
            Get
                Return ResourceManager.GetString("str5026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str5027() As String
            Get
                Return ResourceManager.GetString("str5027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str503() As String
            Get
                Return ResourceManager.GetString("str503", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str504() As String
            Get
                Return ResourceManager.GetString("str504", resourceCulture)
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

        Friend ReadOnly Property str507() As String
            Get
                Return ResourceManager.GetString("str507", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str508() As String
            Get
                Return ResourceManager.GetString("str508", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str509() As String
            Get
                Return ResourceManager.GetString("str509", resourceCulture)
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

        Friend ReadOnly Property str518() As String
            Get
                Return ResourceManager.GetString("str518", resourceCulture)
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

        Friend ReadOnly Property str5854() As String
            Get
                Return ResourceManager.GetString("str5854", resourceCulture)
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

        Friend ReadOnly Property str602() As String
            Get
                Return ResourceManager.GetString("str602", resourceCulture)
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

        Friend ReadOnly Property str612() As String
            Get
                Return ResourceManager.GetString("str612", resourceCulture)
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

        Friend ReadOnly Property str628() As String
            Get
                Return ResourceManager.GetString("str628", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str63() As String
            Get
                Return ResourceManager.GetString("str63", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str64() As String
            Get
                Return ResourceManager.GetString("str64", resourceCulture)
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

        Friend ReadOnly Property str688() As String
            Get
                Return ResourceManager.GetString("str688", resourceCulture)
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

        Friend ReadOnly Property str693() As String
            Get
                Return ResourceManager.GetString("str693", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str699() As String
            Get
                Return ResourceManager.GetString("str699", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str7() As String
            Get
                Return ResourceManager.GetString("str7", resourceCulture)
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

        Friend ReadOnly Property str709() As String
            Get
                Return ResourceManager.GetString("str709", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str71() As String
            Get
                Return ResourceManager.GetString("str71", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str710() As String
            Get
                Return ResourceManager.GetString("str710", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str711() As String
            Get
                Return ResourceManager.GetString("str711", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str715() As String
            Get
                Return ResourceManager.GetString("str715", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str72() As String
            Get
                Return ResourceManager.GetString("str72", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str720() As String
            Get
                Return ResourceManager.GetString("str720", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str728() As String
            Get
                Return ResourceManager.GetString("str728", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str729() As String
            Get
                Return ResourceManager.GetString("str729", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str73() As String
            Get
                Return ResourceManager.GetString("str73", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str732() As String
            Get
                Return ResourceManager.GetString("str732", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str733() As String
            Get
                Return ResourceManager.GetString("str733", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str734() As String
            Get
                Return ResourceManager.GetString("str734", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str735() As String
            Get
                Return ResourceManager.GetString("str735", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str739() As String
            Get
                Return ResourceManager.GetString("str739", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str74() As String
            Get
                Return ResourceManager.GetString("str74", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str741() As String
            Get
                Return ResourceManager.GetString("str741", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str743() As String
            Get
                Return ResourceManager.GetString("str743", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str744() As String
            Get
                Return ResourceManager.GetString("str744", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str749() As String
            Get
                Return ResourceManager.GetString("str749", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str75() As String
            Get
                Return ResourceManager.GetString("str75", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str751() As String
            Get
                Return ResourceManager.GetString("str751", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str752() As String
            Get
                Return ResourceManager.GetString("str752", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str753() As String
            Get
                Return ResourceManager.GetString("str753", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str754() As String
            Get
                Return ResourceManager.GetString("str754", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str755() As String
            Get
                Return ResourceManager.GetString("str755", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str756() As String
            Get
                Return ResourceManager.GetString("str756", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str76() As String
            Get
                Return ResourceManager.GetString("str76", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str760() As String
            Get
                Return ResourceManager.GetString("str760", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str761() As String
            Get
                Return ResourceManager.GetString("str761", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str762() As String
            Get
                Return ResourceManager.GetString("str762", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str763() As String
            Get
                Return ResourceManager.GetString("str763", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str764() As String
            Get
                Return ResourceManager.GetString("str764", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str767() As String
            Get
                Return ResourceManager.GetString("str767", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str768() As String
            Get
                Return ResourceManager.GetString("str768", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str77() As String
            Get
                Return ResourceManager.GetString("str77", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str772() As String
            Get
                Return ResourceManager.GetString("str772", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str773() As String
            Get
                Return ResourceManager.GetString("str773", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str775() As String
            Get
                Return ResourceManager.GetString("str775", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str776() As String
            Get
                Return ResourceManager.GetString("str776", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str777() As String
            Get
                Return ResourceManager.GetString("str777", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str779() As String
            Get
                Return ResourceManager.GetString("str779", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str78() As String
            Get
                Return ResourceManager.GetString("str78", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str780() As String
            Get
                Return ResourceManager.GetString("str780", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str781() As String
            Get
                Return ResourceManager.GetString("str781", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str782() As String
            Get
                Return ResourceManager.GetString("str782", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str783() As String
            Get
                Return ResourceManager.GetString("str783", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str784() As String
            Get
                Return ResourceManager.GetString("str784", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str785() As String
            Get
                Return ResourceManager.GetString("str785", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str788() As String
            Get
                Return ResourceManager.GetString("str788", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str789() As String
            Get
                Return ResourceManager.GetString("str789", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str79() As String
            Get
                Return ResourceManager.GetString("str79", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str790() As String
            Get
                Return ResourceManager.GetString("str790", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str791() As String
            Get
                Return ResourceManager.GetString("str791", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str792() As String
            Get
                Return ResourceManager.GetString("str792", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str793() As String
            Get
                Return ResourceManager.GetString("str793", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str794() As String
            Get
                Return ResourceManager.GetString("str794", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str795() As String
            Get
                Return ResourceManager.GetString("str795", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str796() As String
            Get
                Return ResourceManager.GetString("str796", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str797() As String
            Get
                Return ResourceManager.GetString("str797", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str798() As String
            Get
                Return ResourceManager.GetString("str798", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str799() As String
            Get
                Return ResourceManager.GetString("str799", resourceCulture)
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

        Friend ReadOnly Property str800() As String
            Get
                Return ResourceManager.GetString("str800", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str801() As String
            Get
                Return ResourceManager.GetString("str801", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str802() As String
            Get
                Return ResourceManager.GetString("str802", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str803() As String
            Get
                Return ResourceManager.GetString("str803", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str804() As String
            Get
                Return ResourceManager.GetString("str804", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str805() As String
            Get
                Return ResourceManager.GetString("str805", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str806() As String
            Get
                Return ResourceManager.GetString("str806", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str807() As String
            Get
                Return ResourceManager.GetString("str807", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str808() As String
            Get
                Return ResourceManager.GetString("str808", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str809() As String
            Get
                Return ResourceManager.GetString("str809", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str81() As String
            Get
                Return ResourceManager.GetString("str81", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str810() As String
            Get
                Return ResourceManager.GetString("str810", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str811() As String
            Get
                Return ResourceManager.GetString("str811", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str812() As String
            Get
                Return ResourceManager.GetString("str812", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str816() As String
            Get
                Return ResourceManager.GetString("str816", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str817() As String
            Get
                Return ResourceManager.GetString("str817", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str818() As String
            Get
                Return ResourceManager.GetString("str818", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str819() As String
            Get
                Return ResourceManager.GetString("str819", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str82() As String
            Get
                Return ResourceManager.GetString("str82", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str820() As String
            Get
                Return ResourceManager.GetString("str820", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str821() As String
            Get
                Return ResourceManager.GetString("str821", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str822() As String
            Get
                Return ResourceManager.GetString("str822", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str823() As String
            Get
                Return ResourceManager.GetString("str823", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str824() As String
            Get
                Return ResourceManager.GetString("str824", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str825() As String
            Get
                Return ResourceManager.GetString("str825", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str826() As String
            Get
                Return ResourceManager.GetString("str826", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str828() As String
            Get
                Return ResourceManager.GetString("str828", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str83() As String
            Get
                Return ResourceManager.GetString("str83", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str830() As String
            Get
                Return ResourceManager.GetString("str830", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str831() As String
            Get
                Return ResourceManager.GetString("str831", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str832() As String
            Get
                Return ResourceManager.GetString("str832", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str833() As String
            Get
                Return ResourceManager.GetString("str833", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str834() As String
            Get
                Return ResourceManager.GetString("str834", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str835() As String
            Get
                Return ResourceManager.GetString("str835", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str836() As String
            Get
                Return ResourceManager.GetString("str836", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str837() As String
            Get
                Return ResourceManager.GetString("str837", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str838() As String
            Get
                Return ResourceManager.GetString("str838", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str839() As String
            Get
                Return ResourceManager.GetString("str839", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str84() As String
            Get
                Return ResourceManager.GetString("str84", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str840() As String
            Get
                Return ResourceManager.GetString("str840", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str841() As String
            Get
                Return ResourceManager.GetString("str841", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str842() As String
            Get
                Return ResourceManager.GetString("str842", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str843() As String
            Get
                Return ResourceManager.GetString("str843", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str844() As String
            Get
                Return ResourceManager.GetString("str844", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str845() As String
            Get
                Return ResourceManager.GetString("str845", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str846() As String
            Get
                Return ResourceManager.GetString("str846", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str847() As String
            Get
                Return ResourceManager.GetString("str847", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str848() As String
            Get
                Return ResourceManager.GetString("str848", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str849() As String
            Get
                Return ResourceManager.GetString("str849", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str85() As String
            Get
                Return ResourceManager.GetString("str85", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str850() As String
            Get
                Return ResourceManager.GetString("str850", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str851() As String
            Get
                Return ResourceManager.GetString("str851", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str852() As String
            Get
                Return ResourceManager.GetString("str852", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str853() As String
            Get
                Return ResourceManager.GetString("str853", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str854() As String
            Get
                Return ResourceManager.GetString("str854", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str855() As String
            Get
                Return ResourceManager.GetString("str855", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str856() As String
            Get
                Return ResourceManager.GetString("str856", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str857() As String
            Get
                Return ResourceManager.GetString("str857", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str858() As String
            Get
                Return ResourceManager.GetString("str858", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str859() As String
            Get
                Return ResourceManager.GetString("str859", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str86() As String
            Get
                Return ResourceManager.GetString("str86", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str860() As String
            Get
                Return ResourceManager.GetString("str860", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str861() As String
            Get
                Return ResourceManager.GetString("str861", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str862() As String
            Get
                Return ResourceManager.GetString("str862", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str863() As String
            Get
                Return ResourceManager.GetString("str863", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str864() As String
            Get
                Return ResourceManager.GetString("str864", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str865() As String
            Get
                Return ResourceManager.GetString("str865", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str866() As String
            Get
                Return ResourceManager.GetString("str866", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str867() As String
            Get
                Return ResourceManager.GetString("str867", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str868() As String
            Get
                Return ResourceManager.GetString("str868", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str869() As String
            Get
                Return ResourceManager.GetString("str869", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str87() As String
            Get
                Return ResourceManager.GetString("str87", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str870() As String
            Get
                Return ResourceManager.GetString("str870", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str871() As String
            Get
                Return ResourceManager.GetString("str871", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str872() As String
            Get
                Return ResourceManager.GetString("str872", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str873() As String
            Get
                Return ResourceManager.GetString("str873", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str874() As String
            Get
                Return ResourceManager.GetString("str874", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str875() As String
            Get
                Return ResourceManager.GetString("str875", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str876() As String
            Get
                Return ResourceManager.GetString("str876", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str877() As String
            Get
                Return ResourceManager.GetString("str877", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str878() As String
            Get
                Return ResourceManager.GetString("str878", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str879() As String
            Get
                Return ResourceManager.GetString("str879", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str88() As String
            Get
                Return ResourceManager.GetString("str88", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str880() As String
            Get
                Return ResourceManager.GetString("str880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str881() As String
            Get
                Return ResourceManager.GetString("str881", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str882() As String
            Get
                Return ResourceManager.GetString("str882", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str883() As String
            Get
                Return ResourceManager.GetString("str883", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str884() As String
            Get
                Return ResourceManager.GetString("str884", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str885() As String
            Get
                Return ResourceManager.GetString("str885", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str886() As String
            Get
                Return ResourceManager.GetString("str886", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str887() As String
            Get
                Return ResourceManager.GetString("str887", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str888() As String
            Get
                Return ResourceManager.GetString("str888", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str889() As String
            Get
                Return ResourceManager.GetString("str889", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str89() As String
            Get
                Return ResourceManager.GetString("str89", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str890() As String
            Get
                Return ResourceManager.GetString("str890", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str891() As String
            Get
                Return ResourceManager.GetString("str891", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str892() As String
            Get
                Return ResourceManager.GetString("str892", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str893() As String
            Get
                Return ResourceManager.GetString("str893", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str894() As String
            Get
                Return ResourceManager.GetString("str894", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str895() As String
            Get
                Return ResourceManager.GetString("str895", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str896() As String
            Get
                Return ResourceManager.GetString("str896", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str897() As String
            Get
                Return ResourceManager.GetString("str897", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str898() As String
            Get
                Return ResourceManager.GetString("str898", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str9() As String
            Get
                Return ResourceManager.GetString("str9", resourceCulture)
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
