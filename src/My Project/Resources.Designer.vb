'------------------------------------------------------------------------------
' Ressources de l'application (Resources.resx), lues par My.Resources.
'------------------------------------------------------------------------------

Namespace My.Resources

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FreeGestionCommerciale.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DoubleLeftArrowHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DoubleLeftArrowHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DoubleRightArrowHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DoubleRightArrowHS"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
