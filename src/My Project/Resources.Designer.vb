Namespace My.Resources

    <HideModuleName()> _
    Friend Module Resources
        Private resourceMan As System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New System.Resources.ResourceManager("MSE_Update_Utility.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Done() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("Done"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Never() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("Never"), Bitmap)
            End Get
        End Property
    End Module
End Namespace
