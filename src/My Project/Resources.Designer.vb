Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The images that the designers read, one property a name.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("MeldaDex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetBitmap(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Add() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Add")
            End Get
        End Property

        Friend ReadOnly Property Cancel() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Cancel")
            End Get
        End Property

        Friend ReadOnly Property ChuyenLop() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ChuyenLop")
            End Get
        End Property

        Friend ReadOnly Property Close() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Close")
            End Get
        End Property

        Friend ReadOnly Property Delete() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Delete")
            End Get
        End Property

        Friend ReadOnly Property Edit() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Edit")
            End Get
        End Property

        Friend ReadOnly Property Excel() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Excel")
            End Get
        End Property

        Friend ReadOnly Property Folder() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Folder")
            End Get
        End Property

        Friend ReadOnly Property HosoSV() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("HosoSV")
            End Get
        End Property

        Friend ReadOnly Property Import() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Import")
            End Get
        End Property

        Friend ReadOnly Property NhapTruong() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("NhapTruong")
            End Get
        End Property

        Friend ReadOnly Property Print() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Print")
            End Get
        End Property

        Friend ReadOnly Property Remove() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Remove")
            End Get
        End Property

        Friend ReadOnly Property Save() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Save")
            End Get
        End Property

        Friend ReadOnly Property Search() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("Search")
            End Get
        End Property

        Friend ReadOnly Property exporttoxls_16x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("exporttoxls_16x16")
            End Get
        End Property

        Friend ReadOnly Property movedown_16x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("movedown_16x16")
            End Get
        End Property

        Friend ReadOnly Property moveup_16x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("moveup_16x16")
            End Get
        End Property

        Friend ReadOnly Property open_16x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("open_16x16")
            End Get
        End Property
    End Module
End Namespace
