Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Public Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _0_YOx16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_0_YOx16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_B4Ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_B4Ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_Dat1ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_Dat1ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_Dat2ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_Dat2ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_Km1ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_Km1ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_Km2ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_Km2ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TP16x16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TP16x16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TP17x16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TP17x16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TP1x16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TP1x16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TPd2Ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TPd2Ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TPd3Ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TPd3Ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TPd4Ix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TPd4Ix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TPdIx16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TPdIx16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _01_TPix16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_01_TPix16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _10U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _11D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _11U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_11U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _12D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _12U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_12U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _1GRflat() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_1GRflat", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _1GRflatGrd() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_1GRflatGrd", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _1set3() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_1set3", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_20D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_20Dk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_20U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_20Uk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_21D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_21U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D_20U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D_20Uk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D_21U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6U_20D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6U_20Dk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6U_21D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _6U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_6U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_11D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_11D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_11U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_11U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_12D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_12U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Public ReadOnly Property _7_141() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_141", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7_19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D_20U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D_20Uk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D_21U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D_22U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7U_20D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7U_20Dk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7U_21D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7U_22D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _7U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_7U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_11D_23U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_11D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_11U_23D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_11U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_12D_24U", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_12U_24D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_13_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_13_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_13_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_13_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_13_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_13_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_14_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_14_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _8_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_8_15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
