Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Module ResourceAccess

    Private _resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' Stays Nothing until ResourceCulture is assigned; assigning Nothing clears it again.
    ''' </summary>
    Private _resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property CachedResourceManager() As Global.System.Resources.ResourceManager
        Get
            ' The manager is built only on first access; later calls return the cached
            ' instance, so the base name below is resolved once.
            If Object.ReferenceEquals(_resourceMan, Nothing) Then
                ' The base name is decoded at run time and resolved against the assembly
                ' containing this module.
                _resourceMan = New Global.System.Resources.ResourceManager(TextCodec.DecodeBase64String("VABvAHUAYwBoAEIAcgBvAHcAcwBlAHIALgBSAGUAcwBvAHUAcgBjAGUAcwA="), GetType(ResourceAccess).Assembly)
            End If
            Return _resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property ResourceCulture() As Global.System.Globalization.CultureInfo
        Get
            Return _resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            _resourceCulture = value
        End Set
    End Property

End Module
