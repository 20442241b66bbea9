Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property Image01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Icon01() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Icon01", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property Text01() As String
            Get
                Return ResourceManager.GetString("Text01", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text02() As String
            Get
                Return ResourceManager.GetString("Text02", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text03() As String
            Get
                Return ResourceManager.GetString("Text03", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text04() As String
            Get
                Return ResourceManager.GetString("Text04", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text05() As String
            Get
                Return ResourceManager.GetString("Text05", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text06() As String
            Get
                Return ResourceManager.GetString("Text06", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Image02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Image03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Email() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Email", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property Text07() As String
            Get
                Return ResourceManager.GetString("Text07", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text08() As String
            Get
                Return ResourceManager.GetString("Text08", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text09() As String
            Get
                Return ResourceManager.GetString("Text09", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text10() As String
            Get
                Return ResourceManager.GetString("Text10", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text11() As String
            Get
                Return ResourceManager.GetString("Text11", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text12() As String
            Get
                Return ResourceManager.GetString("Text12", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text13() As String
            Get
                Return ResourceManager.GetString("Text13", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text14() As String
            Get
                Return ResourceManager.GetString("Text14", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text15() As String
            Get
                Return ResourceManager.GetString("Text15", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text16() As String
            Get
                Return ResourceManager.GetString("Text16", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text17() As String
            Get
                Return ResourceManager.GetString("Text17", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text18() As String
            Get
                Return ResourceManager.GetString("Text18", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text19() As String
            Get
                Return ResourceManager.GetString("Text19", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text20() As String
            Get
                Return ResourceManager.GetString("Text20", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text21() As String
            Get
                Return ResourceManager.GetString("Text21", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text22() As String
            Get
                Return ResourceManager.GetString("Text22", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Text23() As String
            Get
                Return ResourceManager.GetString("Text23", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Image04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Image05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Icon02() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Icon02", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property Image06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Icon03() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Icon03", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property Icon04() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Icon04", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property Image07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Text24() As String
            Get
                Return ResourceManager.GetString("Text24", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Image08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Icon05() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Icon05", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
