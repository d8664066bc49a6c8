' My.Resources: the project's sounds, each a short WAV in Resources\ read as a stream.
Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCode(),
     Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("GalbeNo.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Bung() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Bung", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TuDann() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("TuDann", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TuDa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("TuDa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TiDi() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("TiDi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TiDa() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("TiDa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bup1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Bup1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Selected() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Selected", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Click2a() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Click2a", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GeigerClick() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("GeigerClick", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
