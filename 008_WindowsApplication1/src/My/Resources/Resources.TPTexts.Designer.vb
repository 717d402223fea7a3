Namespace My.Resources

    Partial Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_E2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_E2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_MO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_MO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_MO2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_MO2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_MO3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_MO3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_NE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_NE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_OT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_OT", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_PK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_PK", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThB_Y() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThB_Y", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThE1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThE1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThE2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThE2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThEE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThEE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThEE1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThEE1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThEE2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThEE2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThMO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThMO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThMO2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThMO2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThMO3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThMO3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThNE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThNE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThNEE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThNEE", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThOT", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThY", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThY1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThY1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThZ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThZ1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThZ1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Thzero_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Thzero_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Thzero_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Thzero_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThZZZ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThZZZ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ThZZZ1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ThZZZ1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_00_09_13_() As String
            Get
                Return ResourceManager.GetString("tp_00_09_13_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_00_09_22_() As String
            Get
                Return ResourceManager.GetString("tp_00_09_22_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_00_09_23_() As String
            Get
                Return ResourceManager.GetString("tp_00_09_23_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_00_09_26_() As String
            Get
                Return ResourceManager.GetString("tp_00_09_26_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_00_09_27_() As String
            Get
                Return ResourceManager.GetString("tp_00_09_27_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_00_09_28_() As String
            Get
                Return ResourceManager.GetString("tp_00_09_28_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_01_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_01_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_02_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_02_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_03_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_03_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_04_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_04_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_05_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_05_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_06_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_06_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_07_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_07_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_08_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_08_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_09_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_09_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_10_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_10_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_11() As String
            Get
                Return ResourceManager.GetString("tp_08_01_11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_12_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_12_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_13_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_13_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_14_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_14_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_15_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_15_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_16_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_16_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_17_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_17_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_18_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_18_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_19_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_19_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_20_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_20_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_21_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_21_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_22_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_22_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_23_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_23_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_24_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_24_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_25_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_25_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_26_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_26_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_08_01_27_() As String
            Get
                Return ResourceManager.GetString("tp_08_01_27_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_1_() As String
            Get
                Return ResourceManager.GetString("tp_1_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_10_() As String
            Get
                Return ResourceManager.GetString("tp_1_10_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_11_() As String
            Get
                Return ResourceManager.GetString("tp_1_11_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_12_() As String
            Get
                Return ResourceManager.GetString("tp_1_12_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_2_() As String
            Get
                Return ResourceManager.GetString("tp_1_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_3_() As String
            Get
                Return ResourceManager.GetString("tp_1_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_4_() As String
            Get
                Return ResourceManager.GetString("tp_1_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_5_() As String
            Get
                Return ResourceManager.GetString("tp_1_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_6_() As String
            Get
                Return ResourceManager.GetString("tp_1_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_7_() As String
            Get
                Return ResourceManager.GetString("tp_1_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_8_() As String
            Get
                Return ResourceManager.GetString("tp_1_8_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_1_9_() As String
            Get
                Return ResourceManager.GetString("tp_1_9_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_1_() As String
            Get
                Return ResourceManager.GetString("tp_10_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_10_() As String
            Get
                Return ResourceManager.GetString("tp_10_10_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_11_() As String
            Get
                Return ResourceManager.GetString("tp_10_11_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_12_() As String
            Get
                Return ResourceManager.GetString("tp_10_12_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_13_() As String
            Get
                Return ResourceManager.GetString("tp_10_13_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_14_() As String
            Get
                Return ResourceManager.GetString("tp_10_14_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_15_() As String
            Get
                Return ResourceManager.GetString("tp_10_15_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_16_() As String
            Get
                Return ResourceManager.GetString("tp_10_16_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_17_() As String
            Get
                Return ResourceManager.GetString("tp_10_17_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_18_() As String
            Get
                Return ResourceManager.GetString("tp_10_18_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_2_() As String
            Get
                Return ResourceManager.GetString("tp_10_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_3_() As String
            Get
                Return ResourceManager.GetString("tp_10_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_4_() As String
            Get
                Return ResourceManager.GetString("tp_10_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_5_() As String
            Get
                Return ResourceManager.GetString("tp_10_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_6_() As String
            Get
                Return ResourceManager.GetString("tp_10_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_7_() As String
            Get
                Return ResourceManager.GetString("tp_10_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_8_() As String
            Get
                Return ResourceManager.GetString("tp_10_8_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_10_9_() As String
            Get
                Return ResourceManager.GetString("tp_10_9_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_11_1_() As String
            Get
                Return ResourceManager.GetString("tp_11_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_11_2_() As String
            Get
                Return ResourceManager.GetString("tp_11_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_11_3_() As String
            Get
                Return ResourceManager.GetString("tp_11_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_11_4_() As String
            Get
                Return ResourceManager.GetString("tp_11_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_11_5_() As String
            Get
                Return ResourceManager.GetString("tp_11_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_11_6_() As String
            Get
                Return ResourceManager.GetString("tp_11_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_11_7_() As String
            Get
                Return ResourceManager.GetString("tp_11_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_12_1_() As String
            Get
                Return ResourceManager.GetString("tp_12_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_12_2_() As String
            Get
                Return ResourceManager.GetString("tp_12_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_13_1_() As String
            Get
                Return ResourceManager.GetString("tp_13_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_13_2_() As String
            Get
                Return ResourceManager.GetString("tp_13_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_13_3_() As String
            Get
                Return ResourceManager.GetString("tp_13_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_13_4_() As String
            Get
                Return ResourceManager.GetString("tp_13_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_13_5_() As String
            Get
                Return ResourceManager.GetString("tp_13_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_13_6_() As String
            Get
                Return ResourceManager.GetString("tp_13_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_14_1_() As String
            Get
                Return ResourceManager.GetString("tp_14_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_14_2_() As String
            Get
                Return ResourceManager.GetString("tp_14_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_14_3_() As String
            Get
                Return ResourceManager.GetString("tp_14_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_14_4_() As String
            Get
                Return ResourceManager.GetString("tp_14_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_14_5_() As String
            Get
                Return ResourceManager.GetString("tp_14_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_15_1_() As String
            Get
                Return ResourceManager.GetString("tp_15_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_15_2_() As String
            Get
                Return ResourceManager.GetString("tp_15_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_15_3_() As String
            Get
                Return ResourceManager.GetString("tp_15_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_1_() As String
            Get
                Return ResourceManager.GetString("tp_16_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_10_() As String
            Get
                Return ResourceManager.GetString("tp_16_10_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_11_() As String
            Get
                Return ResourceManager.GetString("tp_16_11_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_12_() As String
            Get
                Return ResourceManager.GetString("tp_16_12_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_13_() As String
            Get
                Return ResourceManager.GetString("tp_16_13_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_14_() As String
            Get
                Return ResourceManager.GetString("tp_16_14_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_15_() As String
            Get
                Return ResourceManager.GetString("tp_16_15_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_16_() As String
            Get
                Return ResourceManager.GetString("tp_16_16_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_2_() As String
            Get
                Return ResourceManager.GetString("tp_16_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_3_() As String
            Get
                Return ResourceManager.GetString("tp_16_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_4_() As String
            Get
                Return ResourceManager.GetString("tp_16_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_5_() As String
            Get
                Return ResourceManager.GetString("tp_16_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_6_() As String
            Get
                Return ResourceManager.GetString("tp_16_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_7_() As String
            Get
                Return ResourceManager.GetString("tp_16_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_8_() As String
            Get
                Return ResourceManager.GetString("tp_16_8_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_16_9_() As String
            Get
                Return ResourceManager.GetString("tp_16_9_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_17_1_() As String
            Get
                Return ResourceManager.GetString("tp_17_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_17_2_() As String
            Get
                Return ResourceManager.GetString("tp_17_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_17_3_() As String
            Get
                Return ResourceManager.GetString("tp_17_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_17_4_() As String
            Get
                Return ResourceManager.GetString("tp_17_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_17_5_() As String
            Get
                Return ResourceManager.GetString("tp_17_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_17_6_() As String
            Get
                Return ResourceManager.GetString("tp_17_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_17_7_() As String
            Get
                Return ResourceManager.GetString("tp_17_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_1_() As String
            Get
                Return ResourceManager.GetString("tp_18_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_2_() As String
            Get
                Return ResourceManager.GetString("tp_18_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_3_() As String
            Get
                Return ResourceManager.GetString("tp_18_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_4_() As String
            Get
                Return ResourceManager.GetString("tp_18_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_5_() As String
            Get
                Return ResourceManager.GetString("tp_18_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_6_() As String
            Get
                Return ResourceManager.GetString("tp_18_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_7_() As String
            Get
                Return ResourceManager.GetString("tp_18_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_18_8_() As String
            Get
                Return ResourceManager.GetString("tp_18_8_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_19_1_() As String
            Get
                Return ResourceManager.GetString("tp_19_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_19_2_() As String
            Get
                Return ResourceManager.GetString("tp_19_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_19_3_() As String
            Get
                Return ResourceManager.GetString("tp_19_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_19_4_() As String
            Get
                Return ResourceManager.GetString("tp_19_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_19_5_() As String
            Get
                Return ResourceManager.GetString("tp_19_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_19_6_() As String
            Get
                Return ResourceManager.GetString("tp_19_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_2_1_() As String
            Get
                Return ResourceManager.GetString("tp_2_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_2_2_() As String
            Get
                Return ResourceManager.GetString("tp_2_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_2_3_() As String
            Get
                Return ResourceManager.GetString("tp_2_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_2_4_() As String
            Get
                Return ResourceManager.GetString("tp_2_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_2_5_() As String
            Get
                Return ResourceManager.GetString("tp_2_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_4_2_() As String
            Get
                Return ResourceManager.GetString("tp_4_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_4_2_13_() As String
            Get
                Return ResourceManager.GetString("tp_4_2_13_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_4_2_15_() As String
            Get
                Return ResourceManager.GetString("tp_4_2_15_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_4_2_17_() As String
            Get
                Return ResourceManager.GetString("tp_4_2_17_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_4_2_6_() As String
            Get
                Return ResourceManager.GetString("tp_4_2_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_4_2_9_() As String
            Get
                Return ResourceManager.GetString("tp_4_2_9_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_4_3_() As String
            Get
                Return ResourceManager.GetString("tp_4_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_6_18_() As String
            Get
                Return ResourceManager.GetString("tp_6_18_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_6_4_() As String
            Get
                Return ResourceManager.GetString("tp_6_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_6_8_() As String
            Get
                Return ResourceManager.GetString("tp_6_8_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_1_() As String
            Get
                Return ResourceManager.GetString("tp_7_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_10_() As String
            Get
                Return ResourceManager.GetString("tp_7_10_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_11_() As String
            Get
                Return ResourceManager.GetString("tp_7_11_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_12_() As String
            Get
                Return ResourceManager.GetString("tp_7_12_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_13_() As String
            Get
                Return ResourceManager.GetString("tp_7_13_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_14_() As String
            Get
                Return ResourceManager.GetString("tp_7_14_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_15_() As String
            Get
                Return ResourceManager.GetString("tp_7_15_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_16_() As String
            Get
                Return ResourceManager.GetString("tp_7_16_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_2_() As String
            Get
                Return ResourceManager.GetString("tp_7_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_3_() As String
            Get
                Return ResourceManager.GetString("tp_7_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_4_() As String
            Get
                Return ResourceManager.GetString("tp_7_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_5_() As String
            Get
                Return ResourceManager.GetString("tp_7_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_6_() As String
            Get
                Return ResourceManager.GetString("tp_7_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_7_() As String
            Get
                Return ResourceManager.GetString("tp_7_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_8_() As String
            Get
                Return ResourceManager.GetString("tp_7_8_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_7_9_() As String
            Get
                Return ResourceManager.GetString("tp_7_9_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_1_() As String
            Get
                Return ResourceManager.GetString("tp_8_1_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_10_() As String
            Get
                Return ResourceManager.GetString("tp_8_10_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_11_() As String
            Get
                Return ResourceManager.GetString("tp_8_11_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_2_() As String
            Get
                Return ResourceManager.GetString("tp_8_2_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_3_() As String
            Get
                Return ResourceManager.GetString("tp_8_3_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_4_() As String
            Get
                Return ResourceManager.GetString("tp_8_4_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_5_() As String
            Get
                Return ResourceManager.GetString("tp_8_5_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_6_() As String
            Get
                Return ResourceManager.GetString("tp_8_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_7_() As String
            Get
                Return ResourceManager.GetString("tp_8_7_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_8_() As String
            Get
                Return ResourceManager.GetString("tp_8_8_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_8_9_() As String
            Get
                Return ResourceManager.GetString("tp_8_9_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_9_32_() As String
            Get
                Return ResourceManager.GetString("tp_9_32_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_9_33_() As String
            Get
                Return ResourceManager.GetString("tp_9_33_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_9_34_() As String
            Get
                Return ResourceManager.GetString("tp_9_34_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Public ReadOnly Property tp_9_6_() As String
            Get
                Return ResourceManager.GetString("tp_9_6_", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream.
        '''</summary>
        Public ReadOnly Property x() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("x", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Y() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Y", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Y1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Y1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property zero_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zero_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
