Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Public Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B4x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B4x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B5x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B5x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B6x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B6x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B7x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B7x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B8x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B8x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_B9x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_B9x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich (Symbol).
        '''</summary>
        Public ReadOnly Property _0_back() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_back", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_BBx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_BBx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_BL2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_BL2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_blueMx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_blueMx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_BLx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_BLx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_bookNHx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_bookNHx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_bookTPx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_bookTPx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_bookWx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_bookWx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_BtoTPx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_BtoTPx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Bu1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Bu1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_calHx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_calHx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_calx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_calx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_copyHx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_copyHx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_copyTPx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_copyTPx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_cutHx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_cutHx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_cutTPx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_cutTPx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_datA3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_datA3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_dataBx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_dataBx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_datAx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_datAx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_delMx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_delMx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_editRGx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_editRGx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_editRGx16_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_editRGx16_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich (Symbol).
        '''</summary>
        Public ReadOnly Property _0_edtpIx16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_edtpIx16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_exitx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_exitx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_greenMx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_greenMx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_helpx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_helpx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich (Symbol).
        '''</summary>
        Public ReadOnly Property _0_hol2x16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_hol2x16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich (Symbol).
        '''</summary>
        Public ReadOnly Property _0_hol3x16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_hol3x16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich (Symbol).
        '''</summary>
        Public ReadOnly Property _0_holx16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_holx16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Hourx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Hourx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich (Symbol).
        '''</summary>
        Public ReadOnly Property _0_ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Km1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Km1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Km2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Km2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Mbluex16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Mbluex16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Mdelx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Mdelx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Mgreenx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Mgreenx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_MOx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_MOx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Mredx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Mredx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Myellox16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Myellox16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_newx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_newx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_okgx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_okgx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_okx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_okx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_openx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_openx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_OTkx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_OTkx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_OTrx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_OTrx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_OTyx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_OTyx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_pasteGTP2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_pasteGTP2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_pasteGTPx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_pasteGTPx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_pasteGx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_pasteGx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_pasteHx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_pasteHx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_pasteTPx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_pasteTPx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_pastex16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_pastex16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon ähnlich (Symbol).
        '''</summary>
        Public ReadOnly Property _0_priIx16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_priIx16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_printlx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_printlx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_redMx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_redMx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_rotate1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_rotate1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_rotatex16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_rotatex16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_SaveASx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_SaveASx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_Savex16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_Savex16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_set1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_set1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_set2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_set2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_set3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_set3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_sortx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_sortx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_T1M1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_T1M1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_T1Mx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_T1Mx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_T2M2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_T2M2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_T2Mx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_T2Mx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TK1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TK1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TK2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TK2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TK3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TK3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_toW2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_toW2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_toWx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_toWx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_toXx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_toXx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP12x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP12x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP18x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP18x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP19x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP19x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP313x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP313x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TP4x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TP4x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_tpD3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_tpD3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TPday3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TPday3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_tped121x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_tped121x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TPok3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TPok3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_TPuser3x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_TPuser3x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_userDelx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_userDelx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_userDx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_userDx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_userI2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_userI2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_userIx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_userIx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_userLx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_userLx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_userx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_userx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_v1x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_v1x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_v2x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_v2x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_viewRGx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_viewRGx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_yelloyMx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_yelloyMx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
