Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up the images and icon in Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Publishing_Assistant.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
        
        Friend ReadOnly Property Check_mark_32_grn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Check_mark_32_grn"), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Check_mark_32_gry() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Check_mark_32_gry"), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PubAssist() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("PubAssist"), System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property PubAssist_icon_512() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PubAssist_icon_512"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
