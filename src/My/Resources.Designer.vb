Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  The program's resources, read from the embedded My\Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Mymixi.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  The emoji grid image shown by the picker.
        '''</summary>
        Friend ReadOnly Property emoji() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("emoji"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
