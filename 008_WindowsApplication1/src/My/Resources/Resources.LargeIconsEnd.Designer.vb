Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property sTh_8_17_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_17_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_17_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_17_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_17_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_17_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_17_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_17_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_18_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_18_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_19_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_19_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_20", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8_20k() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8_20k", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8D_20U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8D_20Uk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8D_21U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8D_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8U_20D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8U_20Dk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8U_21D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8U_22D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_8U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_8U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_12", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_12D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_12U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_14", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_15", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_17", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_18", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_19", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_20", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9_21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9_21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9D_21U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9D_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9U_21D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9U_22D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_9U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_9U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_PK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_PK", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sTh_PK1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sTh_PK1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10D_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10U_22D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__10U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__10U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__11D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__11D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__11D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__11D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__11D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__11D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__11U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__11U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__11U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__11U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__11U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__11U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__12D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__12D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__12D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__12D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__12U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__12U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__12U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__12U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6D_20U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6D_20Uk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6D_21U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6D_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6U_20D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6U_20Dk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6U_20Dk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6U_21D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6U_21D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6U_22D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6U_22D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6U_23D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6U_23D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__6U_24D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__6U_24D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7D_20U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7D_20U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7D_20Uk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7D_20Uk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7D_21U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7D_21U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7D_22U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7D_22U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7D_23U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7D_23U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7D_24U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7D_24U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property sThB__7U_20D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sThB__7U_20D", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
