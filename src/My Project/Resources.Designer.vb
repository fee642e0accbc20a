Namespace My.Resources
    ''' <summary>The images embedded from Resources.resx, one property each.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Margerite.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_5"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_6"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_7"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_8"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_9"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_10"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_11"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _12() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_12"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _13() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_13"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _14() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_14"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _15() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_15"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _17() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_17"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _18() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_18"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _19() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_19"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_20"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _21() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_21"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_22"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _23() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_23"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _24() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_24"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _25() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_25"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Coeur() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Coeur"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
