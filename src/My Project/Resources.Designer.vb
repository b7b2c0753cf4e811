Namespace My.Resources

    'A strongly-typed resource module, for looking up the project's images by name.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FootTickleSelector.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property speaker1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("speaker1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
