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
                    resourceMan = New Global.System.Resources.ResourceManager("SMSEngine_servidor.Resources", GetType(Resources).Assembly)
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
        Friend ReadOnly Property calendar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calendar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property calendar2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calendar2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property dollar_currency_sign() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dollar_currency_sign", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property edit_page() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit_page", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property eliminar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eliminar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property guardar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("guardar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property iphone() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("iphone", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property mail_send() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mail_send", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property note_accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("note_accept", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property nuevo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nuevo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property process_accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("process_accept", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property user_accept() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_accept", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>Looks up a localized resource of type System.Drawing.Bitmap.</summary>
        Friend ReadOnly Property yellow_mail_receive() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("yellow_mail_receive", resourceCulture), System.Drawing.Bitmap)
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
