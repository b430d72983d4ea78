Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up the images in My/Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DIO.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
        
        Friend ReadOnly Property gray() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gray"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property red() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("red"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
