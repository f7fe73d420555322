'------------------------------------------------------------------------------
' Images de l'application (My.Resources), lues dans Resources.resx.
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("LorriZo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _0() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_0", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_5", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_6", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_7", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_noSelected() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_noSelected", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backround_lorrizo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("backround_lorrizo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barre300() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("barre300", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property barre500() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("barre500", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ck_isChecked() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ck_isChecked", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ck_isNotChecked() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ck_isNotChecked", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property comparaison() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("comparaison", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property diagram1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("diagram1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dupliquer_liste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dupliquer_liste", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property etape_prec() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("etape_prec", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property etape_suiv() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("etape_suiv", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fermer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fermer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fin() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("fin", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property header() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("header", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imprimer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imprimer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property intro() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("intro", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property menu4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("menu4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nouvelle_liste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nouvelle_liste", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ouvrir_liste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ouvrir_liste", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic_basDroite() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic_basDroite", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic_basDroite1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic_basDroite1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property resultats() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("resultats", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property retour() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("retour", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sommaire() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sommaire", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property suite() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("suite", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property supprimer_liste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("supprimer_liste", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property test() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("test", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
