''' <summary>
''' Цвета меню и панелей инструментов из текущей темы (ColorTheme, Form2.ThemeSettings.vb). The menus keep
''' their black item text, so their surfaces take the light theme colours: the drop-down and its
''' image margin those of the statistics panels (colorPS, colorPS2), the highlighted item that of
''' the ribbon panels (colorBcC); the borders take the dark colour of the tab bar (colorMB).
''' </summary>
Public Class CustomProfessionalColors
    Inherits ProfessionalColorTable

    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return colorBcC
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return colorBcC
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return colorBcC
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return colorMB
        End Get
    End Property

    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            Return colorMB
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return colorPS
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
