Option Strict On
Option Explicit On

Namespace My.Resources

    ' Strongly typed access to the images in My Project\Resources.resx (a blank placeholder is used for each).
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetBitmap(ByVal strName As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(strName), System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property CompanyInfo() As System.Drawing.Bitmap
            Get
                Return GetBitmap("CompanyInfo")
            End Get
        End Property

        Friend ReadOnly Property DatabaseIndex128() As System.Drawing.Bitmap
            Get
                Return GetBitmap("DatabaseIndex128")
            End Get
        End Property

        Friend ReadOnly Property Defaults() As System.Drawing.Bitmap
            Get
                Return GetBitmap("Defaults")
            End Get
        End Property

        Friend ReadOnly Property Departments() As System.Drawing.Bitmap
            Get
                Return GetBitmap("Departments")
            End Get
        End Property

        Friend ReadOnly Property Email1() As System.Drawing.Bitmap
            Get
                Return GetBitmap("Email1")
            End Get
        End Property

        Friend ReadOnly Property EmailFollowup() As System.Drawing.Bitmap
            Get
                Return GetBitmap("EmailFollowup")
            End Get
        End Property

        Friend ReadOnly Property EmailQuote() As System.Drawing.Bitmap
            Get
                Return GetBitmap("EmailQuote")
            End Get
        End Property

        Friend ReadOnly Property IconClose() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconClose")
            End Get
        End Property

        Friend ReadOnly Property IconCopy() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconCopy")
            End Get
        End Property

        Friend ReadOnly Property IconDatabaseSettings() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconDatabaseSettings")
            End Get
        End Property

        Friend ReadOnly Property IconDelete() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconDelete")
            End Get
        End Property

        Friend ReadOnly Property IconEdit() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconEdit")
            End Get
        End Property

        Friend ReadOnly Property IconInsert() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconInsert")
            End Get
        End Property

        Friend ReadOnly Property IconPreview() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconPreview")
            End Get
        End Property

        Friend ReadOnly Property IconQuote() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconQuote")
            End Get
        End Property

        Friend ReadOnly Property IconReport() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconReport")
            End Get
        End Property

        Friend ReadOnly Property IconSave() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconSave")
            End Get
        End Property

        Friend ReadOnly Property IconSelect() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconSelect")
            End Get
        End Property

        Friend ReadOnly Property IconUserAccounts() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconUserAccounts")
            End Get
        End Property

        Friend ReadOnly Property IconUserPermissions() As System.Drawing.Bitmap
            Get
                Return GetBitmap("IconUserPermissions")
            End Get
        End Property

        Friend ReadOnly Property NoImageAvailable() As System.Drawing.Bitmap
            Get
                Return GetBitmap("NoImageAvailable")
            End Get
        End Property

        Friend ReadOnly Property Phone() As System.Drawing.Bitmap
            Get
                Return GetBitmap("Phone")
            End Get
        End Property

        Friend ReadOnly Property SelectBox() As System.Drawing.Bitmap
            Get
                Return GetBitmap("SelectBox")
            End Get
        End Property

    End Module
End Namespace
