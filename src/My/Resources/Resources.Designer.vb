Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Visszaadja a ResourceManager példányt, amit ez az osztály használ.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SolvaLor.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Felülbírálja az aktuális szál CurrentUICulture tulajdonságát az összes
        '  erőforrás-hozzárendelés elvégzéséhez, amit ez az erősen-típusos erőforrásosztály használ.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '<summary>
        '  A(z) System.Drawing.Bitmap típusú lokalizált erőforrást keres.
        '</summary>
        Friend ReadOnly Property cimlap_margo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cimlap_margo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  A(z) System.Drawing.Bitmap típusú lokalizált erőforrást keres.
        '</summary>
        Friend ReadOnly Property loading_big() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loading_big", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  A(z) System.Drawing.Bitmap típusú lokalizált erőforrást keres.
        '</summary>
        Friend ReadOnly Property oldalak_teljes_margoval() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("oldalak_teljes_margoval", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  A(z) System.Drawing.Bitmap típusú lokalizált erőforrást keres.
        '</summary>
        Friend ReadOnly Property solvalor_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("solvalor_logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  A(z) System.Drawing.Icon típusú lokalizált erőforrást keres.
        '</summary>
        Friend ReadOnly Property cyleria_logo_32() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("cyleria_logo_32", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
