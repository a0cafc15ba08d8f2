Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "18.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SQLConvert.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property SQLCnv() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv000() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv000", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv010() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv010", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv020() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv020", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv030() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv030", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv040() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv040", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv050() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv050", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv060() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv060", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv070() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv070", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv080() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv080", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv090() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv090", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv100() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv100", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv110() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv110", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv120() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv120", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv130() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv130", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv140() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv140", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv150() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv150", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv160() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv160", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnv170() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnv170", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SQLCnvOK() As System.Drawing.Icon
            Get
                Return CType((ResourceManager.GetObject("SQLCnvOK", resourceCulture)), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
