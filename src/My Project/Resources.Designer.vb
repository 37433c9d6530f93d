Namespace My.Resources

    '''<summary>
    '''  The images of Resources.resx, one Bitmap property each.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  The cached ResourceManager of this module's images.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Windows8Lock.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property general_hover() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("general_hover"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property general_selected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("general_selected"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property general_unselected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("general_unselected"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LOCK() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LOCK"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock_text() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lock_text"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property personalize() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("personalize"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property personalize_hover() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("personalize_hover"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property personalize_unselected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("personalize_unselected"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property switch_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("switch_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property switch_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("switch_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property switch_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("switch_3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property switch_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("switch_4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property time() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("time"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
