Option Strict On
Option Explicit On

Imports TelvaLin.Licenser
Imports System

Namespace Global.ProjectResources

    '''<summary>
    '''  Mot class resource mạnh kiểu, dùng để tra cứu chuỗi đã bản địa hóa, v.v...
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module ResourceStrings

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Trả về thể hiện ResourceManager đã cahe được sử dụng bởi class này.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceStore() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TelvaLin.Licenser.Properties.Resources", GetType(ResourceStrings).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Ghi đè thuộc tính CurrentUICulture của thread hiện tại cho tất cả
        '''  tra cứu tài nguyên bằng class tài nguyên mạnh kiểu này.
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
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property copy_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("copy_16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property Fa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("Fa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property Gr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("Gr", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property info_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("info_16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property Normal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("Normal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property Offer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("Offer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property OfferItemActivationSimple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("OfferItemActivationSimple", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Tra cứu 1 tài nguyên bản địa hóa kiểu Bitmap.
        '''</summary>
        Friend ReadOnly Property paste_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceStore.GetObject("paste_16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
