Namespace My.Resources
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowSize.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MYCUR() As System.Windows.Forms.Cursor
            Get
                Return CType(ResourceManager.GetObject("MYCUR"), System.Windows.Forms.Cursor)
            End Get
        End Property
    End Module
End Namespace
