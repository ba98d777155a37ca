Namespace My.Resources

    ''' <summary>
    '''   A strongly-typed resource class, for looking up localized strings, etc.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PassNGuard.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property accept() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("accept", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aot1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aot1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backup_copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("backup_copy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backup_move() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("backup_move", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property border_bottom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border_bottom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property border_left_bottom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border_left_bottom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property border_left_top() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border_left_top", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property border_right_bottom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border_right_bottom", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property border_right_top() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border_right_top", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property border_top() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("border_top", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clos_btn_hevr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clos_btn_hevr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clos_btn_out() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clos_btn_out", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DelDB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DelDB", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_24px", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dfltXNY_btn_hevr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dfltXNY_btn_hevr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dfltXNY_btn_out() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dfltXNY_btn_out", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property durarara_48360_alpha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("durarara_48360_alpha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property durarara_48361_alpha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("durarara_48361_alpha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property durarara_48362_alpha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("durarara_48362_alpha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property durarara_48363_alpha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("durarara_48363_alpha", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fscrn_btn_hevr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fscrn_btn_hevr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fscrn_btn_out() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fscrn_btn_out", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hammer_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hammer_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_16_copy_black() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ic_16_copy_black", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_16_paypal_black() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ic_16_paypal_black", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_box_max_black() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ic_box_max_black", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_box_min_black() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ic_box_min_black", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_popout_black() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ic_popout_black", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ic_times_black() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ic_times_black", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LOGO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LOGO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LOGO_s() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("LOGO_s", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property loupe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loupe", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mnimz_btn_out() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnimz_btn_out", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property private_color() As System.Drawing.Color
            Get
                Dim obj As Object = ResourceManager.GetObject("private_color", resourceCulture)
                Return CType(obj, System.Drawing.Color)
            End Get
        End Property

        Friend ReadOnly Property resize_24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resize_24px", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property restor_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("restor_btn", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property restore_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("restore_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rotate_xz_filled_25px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rotate_xz_filled_25px", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unchecked_checkbox_24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("unchecked_checkbox_24px", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vld_color() As System.Drawing.Color
            Get
                Dim obj As Object = ResourceManager.GetObject("vld_color", resourceCulture)
                Return CType(obj, System.Drawing.Color)
            End Get
        End Property
    End Module
End Namespace
