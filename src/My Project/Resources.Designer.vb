'------------------------------------------------------------------------------
' Strongly-typed resource module for My Project\Resources.resx.
'------------------------------------------------------------------------------

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Zaltaren.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _100() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_100", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1000() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1000", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_8", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_9", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aligncenter() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aligncenter", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alignjustify() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alignjustify", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alignleft() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alignleft", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property alignright() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("alignright", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bold() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bold", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bullets16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bullets16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closeall16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("closeall16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property colorselect16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("colorselect16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cut16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cut16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DateTime16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DateTime16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property displayset16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("displayset16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property generalset16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("generalset16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Header() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Header", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HeaderTamil() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HeaderTamil", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property italic() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("italic", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property newdoc16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("newdoc16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property opendoc16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("opendoc16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property paste16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("paste16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Preferences48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Preferences48", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property redo16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("redo16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveall16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveall16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveas16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveas16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Strikeout() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Strikeout", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property underline() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("underline", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property undo16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("undo16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Zaltaren_Splash() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Zaltaren_Splash", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
