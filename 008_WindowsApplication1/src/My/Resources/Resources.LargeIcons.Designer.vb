Namespace My.Resources

    Partial Public Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_11D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_11U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_11U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_11U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_11U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_12D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_12D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_12D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_12U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_12U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_12U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_20D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_20Dk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_20U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_20Uk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_21D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_21U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_22D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6D_20U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6D_20Uk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6D_21U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6D_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6U_20D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6U_20Dk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6U_21D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6U_22D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_6U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_6U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_11D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_11D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_11U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_11U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_12D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_12U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_14", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_15", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_17", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_18", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7_19", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7D_20U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7D_20Uk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7D_21U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7D_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7U_20D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7U_20Dk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7U_21D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7U_22D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_7U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_7U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_11D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_11D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_11U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_11U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_12D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_12U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_13_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_13_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_13_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_13_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_13_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_13_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_14_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_14_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_15_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_15_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_16_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_16_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_17_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property sTh_8_17_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
