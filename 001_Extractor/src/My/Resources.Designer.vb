Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''  The numbered strings (str2644 ...) are hidden by the program and ship empty.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("_Extractor_.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property str2644() As String
            Get
                Return ResourceManager.GetString("str2644", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2645() As String
            Get
                Return ResourceManager.GetString("str2645", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2647() As String
            Get
                Return ResourceManager.GetString("str2647", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2880() As String
            Get
                Return ResourceManager.GetString("str2880", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str2881() As String
            Get
                Return ResourceManager.GetString("str2881", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Error_Word() As String
            Get
                Return ResourceManager.GetString("Error_Word", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
