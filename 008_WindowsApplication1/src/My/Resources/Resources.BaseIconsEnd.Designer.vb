Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Public Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_16_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_16_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_17_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_17_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_18_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_18_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_19_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_19_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_20k() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_20k", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D_20U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D_20Uk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D_21U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8U_20D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8U_20Dk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8U_21D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_12D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_12U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9_21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9_21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9D_21U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9U_21D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _9U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_9U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _PK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_PK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _PK1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_PK1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _PK2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_PK2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property a1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property a2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property a3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__10U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__10U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__11D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__11D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__11D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__11D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__11U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__11U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__11U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__11U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__12D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__12D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__12D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__12U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__12U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__12U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__6D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__6D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__6D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__6D_20U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property B__6D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("B__6D_20Uk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
