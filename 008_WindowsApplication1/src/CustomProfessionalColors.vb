''' <summary>
''' Цвета меню и панелей инструментов из текущей темы (ColorTheme, Form2.16.vb).
''' </summary>
Public Class CustomProfessionalColors
    Inherits ProfessionalColorTable

    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return colorMChac
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return colorMB
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return colorMF
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return colorPS
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return colorPS
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return colorPS2
        End Get
    End Property
End Class
