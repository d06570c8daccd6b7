Namespace My.Resources
    ''' <summary>
    ''' The strongly typed resources of My/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("QuizButtons.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Speaker() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Speaker"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Correct() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Correct")
            End Get
        End Property

        Friend ReadOnly Property Wrong() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Wrong")
            End Get
        End Property
    End Module
End Namespace
