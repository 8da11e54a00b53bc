Namespace My.Resources
    ''' <summary>
    ''' The program's own resources (My Project\Resources.resx).
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("DalmeTix._0.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The blank picture Add_po shows when an order has no photo.
        ''' </summary>
        Friend ReadOnly Property noimage() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("noimage"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
