Namespace My.Resources

    'Clase de recursos fuertemente tipada para Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Cabineitor_Control.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property login() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("login"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Compose_Email() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Compose_Email"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Compose_Email1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Compose_Email1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_notice() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_notice"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calender_alt_month() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calender_alt_month"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calender_notice() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calender_notice"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calender_alt_date() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calender_alt_date"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cd() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cd"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cd_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cd_add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _exit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exit"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear_notice() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear_notice"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property users() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("users"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_refresh"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_remove() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_remove"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_up"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_zoom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_zoom"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_attach() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_attach"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blueprint_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blueprint_add"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blank() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blank"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Printer_4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Printer_4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Folder_Blue_Documents() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Folder_Blue_Documents"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Contacts_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Contacts_2"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
