Option Strict On
Option Explicit On

Imports System

Namespace Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module ImageResources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(Global.ResourceStrings.ResourceLookup.GetString(4564), GetType(ImageResources).Assembly)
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
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource1() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4606), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource2() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4640), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource3() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4662), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource4() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4686), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource5() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4704), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource6() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4728), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource7() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4754), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Function BitmapResource8() As System.Drawing.Bitmap
            Dim obj As Object = ResourceManager.GetObject(Global.ResourceStrings.ResourceLookup.GetString(4778), resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Function
    End Module
End Namespace
