'------------------------------------------------------------------------------
' The strongly typed My.Resources module over My Project/Resources.resx.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("JABB_Lite.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property EARTH() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("EARTH", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property coollogo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("coollogo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ARW02LT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ARW02LT", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property W95MBX04() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("W95MBX04", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EYE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EYE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lightning() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Lightning", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
