Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property btn_NewBackup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewBackup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewDaicho() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewDaicho", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewDenso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewDenso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewDensoHP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewDensoHP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewKyufu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewKyufu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewManual() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewManual", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewMaster() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewMaster", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewNana() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewNana", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewNanaSan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewNanaSan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewRestore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewRestore", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewRiyousha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewRiyousha", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewSeikyuMeisai_Henrei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewSeikyuMeisai_Henrei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewSeikyuMeisai_Togetu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewSeikyuMeisai_Togetu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewShinsaKekka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewShinsaKekka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewShinsaKekkaJyusin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewShinsaKekkaJyusin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewSoshinJyunbi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewSoshinJyunbi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn_NewSupport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_NewSupport", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Denso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Denso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property disEnabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disEnabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property enabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("enabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property hatena() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hatena", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Image1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Image1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KyufuKanri() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KyufuKanri", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewBackup_Hikassei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewBackup_Hikassei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewDaicho_Hikassei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewDaicho_Hikassei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewDenso() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewDenso", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewDensoHP_Hikassei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewDensoHP_Hikassei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewKyufu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewKyufu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewManual_Hikassei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewManual_Hikassei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewMaster_Hikassei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewMaster_Hikassei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewNana() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewNana", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewNanaSan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewNanaSan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewRestore_Hikassei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewRestore_Hikassei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewRiyousha() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewRiyousha", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewSeikyuMeisai_Henrei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewSeikyuMeisai_Henrei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewSeikyuMeisai_Togetu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewSeikyuMeisai_Togetu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewSeikyuMeisai_TogetuHizuke() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewSeikyuMeisai_TogetuHizuke", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewShinsaKekka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewShinsaKekka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewShinsaKekkaJyusin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewShinsaKekkaJyusin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewSoshinJyunbi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewSoshinJyunbi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property lbl_NewSupport_Hikassei() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lbl_NewSupport_Hikassei", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Menu_Kyotaku() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Menu_Kyotaku", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Menu_Service() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Menu_Service", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Menu_Sinsa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Menu_Sinsa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Menu_Syokibo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Menu_Syokibo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MenuStrip_BackImage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuStrip_BackImage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Saishinsa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Saishinsa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SeikyuMeisai() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SeikyuMeisai", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ShinsaKekka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ShinsaKekka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SoshinJyunbi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SoshinJyunbi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
