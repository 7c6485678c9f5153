Namespace My.Resources

    ''' <summary>
    ''' The project's resources, read from Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Wasp_Test.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The picture on the About tab.
        ''' </summary>
        Friend ReadOnly Property EMS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EMS"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
