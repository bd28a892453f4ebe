'------------------------------------------------------------------------------
' Strongly typed access to the program's own resources (My Project\Resources.resx).
' The images are blank placeholders for the pictures that the first commit does not hold.
'------------------------------------------------------------------------------

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("RENNEREX.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property F1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("F1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property G1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("G1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo_Scolaris_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo_Scolaris_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rech() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rech"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_6"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add__3_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add__3_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_photo1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_photo1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property attendant() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("attendant"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("back"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bouton_fermer__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bouton_fermer__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property capture() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("capture"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eye1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eye1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fingerprint_authentication() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fingerprint_authentication"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graduating_student() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("graduating_student"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property group() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("group"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hide() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hide"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image__2_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image__2_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property letter__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("letter__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu_burger() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu_burger"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_folder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_folder"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pen__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pen__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property placeholder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("placeholder"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("plus"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reload() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reload"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property school__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("school__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property share__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("share__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sign__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sign__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property streamline_icon_interface_search_48x48() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("streamline_icon_interface_search_48x48"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property student() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("student"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property student__1_() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("student__1_"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sync"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property visualisation_de_documents() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("visualisation_de_documents"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
