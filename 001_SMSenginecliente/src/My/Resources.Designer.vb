Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>A strongly-typed resource class, for looking up localized strings, etc.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SMSengine_cliente.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property add_page() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_page", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property application_form_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_form_edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property calendar_view_month() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calendar_view_month", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property chart_pie() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart_pie", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property database() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property database_accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_accept", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property email_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("email_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property email_go() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("email_go", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property iphone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("iphone", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property lock1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lock1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property magenta36_1_() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("magenta36_1_", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property page_package() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_package", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property page_white_excel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_white_excel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property text_list_bullets() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_list_bullets", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property yellow_mail_send() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("yellow_mail_send", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
