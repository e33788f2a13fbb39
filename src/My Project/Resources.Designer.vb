Namespace My.Resources

    ''' <summary>
    ''' The program's own resources (My Project\Resources.resx).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("FireBird.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The picture of the level of trust; a blank placeholder.
        ''' </summary>
        Friend ReadOnly Property P1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
