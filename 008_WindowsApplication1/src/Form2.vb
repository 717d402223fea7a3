Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Dim isMousePTP As Boolean = False
    Dim isMouseDown As Boolean = False 'Если нажата клавиша мыши на видеокамере
    Dim flsh As Int16 = 0
    Dim Ceng As Int16 = 0
    Dim Ceng2 As Int16 = -1
    Dim xM As Integer = 0 'Текущие координаты мыши
    Dim yM As Integer = 0
    Dim xM1 As Integer = 0 'Координаты мыши начальные
    Dim xM2 As Integer = 0
    Dim yM1 As Integer = 0
    Dim yM2 As Integer = 0
    Public cl As Int16 = 0 'Счeтчик нажатий компляционного меню
    Public clDo As Int16 = 0 'Счeтчик нажатий клавиш Undo и ReDdo
    Public clReDo As Int16 = 0
    Dim PanBD As Int16 = 1
    Dim bcl As Int16 = 0 'Отмечены полилинии из буфера
    ''' <summary>
    ''' Captured once at construction from the primary screen's working area.
    ''' </summary>
    Dim wx As Integer = Screen.PrimaryScreen.WorkingArea.Width
    Dim wy As Integer = Screen.PrimaryScreen.WorkingArea.Height
    Dim sp As Int16 = 1
    ''' <summary>
    ''' Upper bound 1024 gives 1025 entries, indexed 0 to 1024.
    ''' </summary>
    Public clBr(1024) As Int16 'Массив для сохранения цвета полилиний на время отладки из буфера
    Dim GRt(1, 50, 10), Tgr(1, 50, 10) As Single 'Переменные для запоминания сделанных команд
    Dim BackNULL(50) As Integer
    Public hRM As Integer = My.Computer.Screen.WorkingArea.Height
    Public wRM As Integer = My.Computer.Screen.WorkingArea.Width
    Dim Index As Int32 = 0
    Dim Index1(31), Index3(31), Index6(31), Index7(31) As Int16
    Dim cKmM(31), cKvM(31), cTrM(31), cKTM(31) As Int16
    Dim cKmT(31), cKvT(31), cTrT(31), cKTT(31) As String
    Dim sstop1(31), sstop3(31) As Int16
    Dim IndexScb As Int32 = 0
    Dim IndexScb0 As Int32 = 0
    Dim checkStrTP As String = ""
    ''' <summary>
    ''' Bounds are inclusive, so this holds 32 x 301 x 31 strings and is allocated when the form is
    ''' created.
    ''' </summary>
    Dim TP_2(31, 300, 30) As String 'Матрица технологического плана
    ''' <summary>
    ''' Both start at -1 until a cell is clicked.
    ''' </summary>
    Dim rowInd As Integer = -1 'Переменные текущих координат столбцов и строк таблицы ТП при клике мыши
    Dim colInd As Integer = -1
    Dim rCHC As Integer = 0
    Dim penWidht As Integer = 2
    Dim aPlan As New ArrayList()
    Dim tttp(1024, 32) As String
    Dim CanResize As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, not when the finalizer
            ' runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
