Option Strict On
Option Explicit On

Namespace My.Resources

    'This module is the strongly typed access to the project's Resources.resx.
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Fenvevo.Net.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property


        Friend ReadOnly Property client_version() As String
            Get
                Return ResourceManager.GetString("client_version")
            End Get
        End Property

        Friend ReadOnly Property tax_year() As String
            Get
                Return ResourceManager.GetString("tax_year")
            End Get
        End Property

        Friend ReadOnly Property versionMapOnline() As String
            Get
                Return ResourceManager.GetString("versionMapOnline")
            End Get
        End Property

        Friend ReadOnly Property SlientVersion() As String
            Get
                Return ResourceManager.GetString("SlientVersion")
            End Get
        End Property

        Friend ReadOnly Property menu_0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_0"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_5"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_6"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property frmAttach1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("frmAttach1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property frmAttach2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("frmAttach2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property frmAttach3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("frmAttach3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property frmAttach4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("frmAttach4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HeadTitle() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HeadTitle"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plus_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("plus_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ht_l() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ht_l"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ht_r() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ht_r"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delImg1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delImg1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
