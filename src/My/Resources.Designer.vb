Option Strict On
Option Explicit On

Namespace My.Resources

    'A strongly-typed resource module over My/Resources.resx, for looking up the menu images.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Quick_Notes.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Backup() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Backup", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Copy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Copy", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Cut() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cut", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Find() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Find", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Font() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Font", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Highlighter() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Highlighter", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Image2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Image2", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LoadBackup() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LoadBackup", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paste() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Paste", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Redo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Redo", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RemoveBackup() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RemoveBackup", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RemoveBackup2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RemoveBackup2", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SelectAll() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SelectAll", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Undo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Undo", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fwd() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fwd", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property para3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("para3", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", Nothing), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
