'------------------------------------------------------------------------------
' Strongly typed access to My Project/Resources.resx. Every image is the same blank
' 16x16 placeholder (Resources/blank.png) until the art is supplied.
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
                    resourceMan = New Global.System.Resources.ResourceManager("Notepad_X.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_right", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_turn_left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_turn_left", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_turn_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_turn_right", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bug() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bug", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cog() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cog", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property color_wheel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("color_wheel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property comment() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("comment", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cut", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk_multiple() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk_multiple", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drive_web() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("drive_web", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property find() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("find", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property house() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("house", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lightbulb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lightbulb", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property link() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("link", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magifier_zoom_out() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magifier_zoom_out", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magnifier() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magnifier", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magnifier_zoom_in() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magnifier_zoom_in", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_paste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_paste", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_white_text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_text", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picture_empty() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picture_empty", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer_empty() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer_empty", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property script_code() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("script_code", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property shading() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("shading", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property star() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("star", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tag_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tag_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_align_center() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_align_center", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_align_left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_align_left", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_align_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_align_right", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_bold() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_bold", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_dropcaps() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_dropcaps", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_italic() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_italic", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_list_bullets() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_list_bullets", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_list_numbers() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_list_numbers", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_lowercase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_lowercase", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_replace() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_replace", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_strikethrough() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_strikethrough", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_subscript() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_subscript", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_superscript() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_superscript", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_underline() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_underline", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_uppercase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_uppercase", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property textfield_rename() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("textfield_rename", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wand() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wand", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property world() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("world", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrench() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrench", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrench_orange() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrench_orange", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
