Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DormeTo.HydrologicRisk.Tcev.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Bitmap03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap03", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap04() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap04", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap05() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap05", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap07() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap07", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap08() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap08", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap09() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap09", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap12", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap13", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap14", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap15() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap15", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap17() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap17", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap18() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap18", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap19() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap19", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap20() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap20", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap21() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap21", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap22", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bitmap23() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bitmap23", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property String01() As String
            Get
                Return ResourceManager.GetString("String01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String02() As String
            Get
                Return ResourceManager.GetString("String02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String03() As String
            Get
                Return ResourceManager.GetString("String03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String04() As String
            Get
                Return ResourceManager.GetString("String04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String05() As String
            Get
                Return ResourceManager.GetString("String05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String06() As String
            Get
                Return ResourceManager.GetString("String06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String07() As String
            Get
                Return ResourceManager.GetString("String07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String08() As String
            Get
                Return ResourceManager.GetString("String08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property String09() As String
            Get
                Return ResourceManager.GetString("String09", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
