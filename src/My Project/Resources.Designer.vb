Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's images. The art is missing: each is a blank placeholder (Resources\Blank.png).
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Rapid_Inventory.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Add_icon_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Add_icon_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cancel_icon_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cancel_icon_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit_icon__16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit_icon__16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Printer_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Printer_icon"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RapidInv() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RapidInv"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Remove_icon_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Remove_icon_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save_icon_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save_icon_16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Upload_icon_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Upload_icon_16"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
