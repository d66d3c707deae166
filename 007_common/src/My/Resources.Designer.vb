Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("common.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  The translation table: CRLF-separated rows of "key|lang1|lang2|…", the first row holding the language names.
        '''</summary>
        Friend ReadOnly Property Lang() As String
            Get
                Return ResourceManager.GetString("Lang", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property en() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("en", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ru() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ru", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property it() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("it", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property de() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("de", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fr() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fr", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property es() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("es", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cn", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
