Option Strict On
Option Explicit On

Namespace My.Resources

  ''' <summary>
  ''' Strongly typed access to the images in My/Resources.resx.
  ''' </summary>
  Friend Module Resources

    Private resourceMan As Global.System.Resources.ResourceManager

    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
      Get
        If resourceMan Is Nothing Then
          resourceMan = New Global.System.Resources.ResourceManager("Normeto.Installer.Resources", GetType(Resources).Assembly)
        End If
        Return resourceMan
      End Get
    End Property

    Friend ReadOnly Property box_software_24x24() As Global.System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("box_software_24x24"), Global.System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property TileGray_7x7() As Global.System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("TileGray_7x7"), Global.System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property TileBlue_8x8() As Global.System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("TileBlue_8x8"), Global.System.Drawing.Bitmap)
      End Get
    End Property

  End Module

End Namespace
