Namespace My.Resources

    '''<summary>The project's resources (Resources.resx); iconum is a blank placeholder icon.</summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("lorviRix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property iconum() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("iconum"), System.Drawing.Icon)
            End Get
        End Property

    End Module

End Namespace
