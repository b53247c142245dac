'The accessor of My Project/Resources.resx: My.Resources.
Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("DC1000_Control.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property IOError() As String
            Get
                Return ResourceManager.GetString("IOError")
            End Get
        End Property

        Friend ReadOnly Property NoResources() As String
            Get
                Return ResourceManager.GetString("NoResources")
            End Get
        End Property

    End Module

End Namespace
