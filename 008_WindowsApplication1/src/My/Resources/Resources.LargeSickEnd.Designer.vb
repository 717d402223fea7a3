Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Public Module Resources
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_18_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_18_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_19_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_19_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_8_20k() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_8_20k", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_12D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_12U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_9_21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_9_21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_E() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_E", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_E2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_E2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_MO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_MO2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_MO2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_MO3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_MO3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_NE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_NE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_OT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_OT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_PK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_PK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThB_Y() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB_Y", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThBEE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThBEE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThBEE2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThBEE2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThE1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThE1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThE2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThE2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThEE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThEE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThEE1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThEE1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThEE2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThEE2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThMO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThMO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThMO2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThMO2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThMO3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThMO3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThNE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThNE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThNEE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThNEE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThOT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThY", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sThY1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThY1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property String2() As String
            Get
                Return ResourceManager.GetString("String2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sv1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sv1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sv11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sv11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sv2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sv2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sv3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sv3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sv4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sv4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sv41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sv41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property svi1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("svi1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property svi2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("svi2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property svi3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("svi3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_10U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_10U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_11D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_11D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_11D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_11D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_11U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_11U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_11U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_11U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_12D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_12D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_12D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_12U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_12U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_12U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_20D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_20Dk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_20U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_20Uk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_21D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_21U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6D_20U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6D_20Uk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6D_21U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6U_20D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6U_20Dk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6U_21D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Th_6U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Th_6U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
    End Module
End Namespace
