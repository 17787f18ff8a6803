Namespace My.Resources

    ' Strongly typed access to "My Project/Resources.resx", embedded as "jalriTo.Resources".
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("jalriTo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ' The form background that Form1 and MultiPlayer both set.
        Friend ReadOnly Property bedge_grunge() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bedge_grunge"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
