Namespace My.Resources
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("FileSplitter.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property FileSplitter() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("FileSplitter"), Global.System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
