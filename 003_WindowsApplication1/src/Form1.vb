' Runs a one-shot job when the form loads. It calls setup routines in Module1, builds an Excel
' workbook through late-bound COM automation, fills it through ITabTP, saves it, and then either
' opens the saved file or plays a sound before ending the application. The form is disabled,
' borderless and tiny, so the tray icon text serves as the progress display. CreateXlBook sets
' objXLApp, objWbNewBook and xlSheet, and Save_XlBook relies on them, so it must run after
' CreateXlBook. Save_XlBook also sets fna, which the load handler then uses to open the file.
Imports Microsoft.VisualBasic.FileIO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(39, 10)
        Me.DoubleBuffered = True
        Me.Enabled = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "TProcessToExel"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' These fields have no As clause, so Excel members are resolved at run time; this compiles
    ''' only with Option Strict Off.
    ''' </summary>
    Public objXLApp
    Public objWbNewBook, xlSheet
    Private DocProps ‘свойство рабочей книги
    Private DProps
    Public sDirName As String ‘директория сохранения файла
    Public sWbName As String ‘имя рабочей книги
    Public sSName As String ‘Имя Рабочего листа
    Public fna As String
    Private b As Integer
    Private KOL As Integer
    Public ccsm As Short = 0
    Public YY As Integer
    '' переменные для таблиц b*30,b*30, 
    Dim ch, chi As Integer
    Dim KTP As Integer
    ''переменные("r3c2:r33c2")
    Dim KTPko As Integer
    Private ktp1 As Integer
    Private ktp2 As Integer
    Private ktp3 As Integer
    Private ktp4 As Integer
    Private ktp5 As Integer
    Private ktp6 As Integer
    Private rk As Integer
    Private chet As Integer
    Private im As Integer
    Private p1 As Integer
    Private r200 As Integer
    Private ktpr As Integer
    Private KOL_TP As Integer
    Private KTPl As Integer

    Private rsm As Integer
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private KTP8(30, 3) As String
    ''' <summary>
    ''' This array holds 32 × 1025 × 31 = 1,016,800 string slots for each form instance.
    ''' </summary>
    Private TP_2(31, 1024, 30) As String
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Module1.open_base_ini()
            NotifyIcon1.Text = "идет процесс...1"
            Call Module1.Open_tempMyGRAFIC2()
            NotifyIcon1.Text = "идет процесс...2"
            ' Val turns strMonth into a number, and MonthName returns that month's name in the
            ' current culture, so strMonth "3" gives the third month's name.
            sWbName = "упрощенный " + strYear + "_" + MonthName(Val(strMonth)) + "_" + BD_U(1, 12)
            sSName = "График на " + MonthName(Val(strMonth)) + " " + strYear

            ' CreateXlBook must run before ITabTP and Save_XlBook, because they use the objects it
            ' stores in the form fields.
            Call Me.CreateXlBook() 'создание нового экземпляра книги
            Call Me.ITabTP()
            NotifyIcon1.Text = "процесс...завешен"
            Call Me.Save_XlBook() 'сохраняем книгу
            NotifyIcon1.Text = "процесс...завешен"


        Catch ex As Exception
            ' On any failure, Excel is released and the error is logged, and End then terminates
            ' the application, so the second Try never runs.
            objWbNewBook = Nothing
            If objXLApp IsNot Nothing Then objXLApp.Quit() 'закрываем Excel
            objXLApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Logi("Событие: " + Format(Now, "yyyy-MM-dd HH-mm-ss") + " Ошибка при создании excel - график упрощ" & vbLf & "Ошибка: " + vbLf + ex.ToString & vbLf + ex.Message & vbLf + " ------------------------------------------" & vbLf)
            End
        End Try


        Try
            ' Only these listed iniB(3) codes open the saved workbook; any other value plays x.wav
            ' from the application folder and blocks until it finishes, and End then closes the
            ' app either way.
            If iniB(3) = "1" Or iniB(3) = "5" Or iniB(3) = "6" Or iniB(3) = "7" Or iniB(3) = "11" Or iniB(3) = "13" Or iniB(3) = "14" Or iniB(3) = "15" Then
                Process.Start(New ProcessStartInfo(fna + ".xlsx") With {.WindowStyle = ProcessWindowStyle.Maximized})
            Else
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\x.wav", AudioPlayMode.WaitToComplete)
            End If

            End
        Catch ex As Exception
            MessageBox.Show("Ошибка: " + ex.ToString & vbLf + ex.Message & " !!!")
            End
        End Try

    End Sub
    Public Sub CreateXlBook() 'создание книги

        ‘создание нового экземпляра Excel
        objXLApp = CreateObject("Excel.Application")

        If objXLApp Is Nothing Then Exit Sub

        With objXLApp
            ‘указываем кол-во листов в книге
            .SheetsInNewWorkbook = 1

            ‘создаем новую книгу
            objWbNewBook = .Workbooks.Add
        End With
        If objWbNewBook Is Nothing Then Exit Sub

        ‘добавляем лист
        xlSheet = objXLApp.ActiveWorkBook.Worksheets.Add
        ‘указываем имя рабочего листа
        xlSheet.Name = sSName
        ' This applies to the active window, which shows the newly added sheet.
        objXLApp.ActiveWindow.DisplayGridlines = False 'отключение сетки

    End Sub
    Private Sub Save_XlBook() 'сохранение книги

        DocProps = objWbNewBook.BuiltinDocumentProperties
        ‘назначаем свойство "Автор" рабочей книги
        DocProps("Author").Value = "Grafik+"
        ‘сохраняем книгу
        sDirName = iniB(1)
        ' If the directory is missing, this returns before saving and skips the Excel shutdown
        ' below.
        If Not IO.Directory.Exists(sDirName) Then
            Exit Sub
        End If
        ' The path is joined without a separator, so iniB(1) must end with one.
        fna = sDirName & sWbName
        Try
            objWbNewBook.SaveAs(fna + ".xlsx")
        Catch ex As Exception
            ' If the first SaveAs throws, the save is retried with a time suffix, so a save at
            ' 14:05:09 becomes "name 140509.xlsx".
            fna = fna + " " + Format(Now, "HHmmss")
            objWbNewBook.SaveAs(fna + ".xlsx")
        End Try


        ‘завершение работы с книгой и очищения памяти
        objWbNewBook = Nothing
        ' Quitting Excel and forcing garbage collection releases the COM wrappers so that the
        ' Excel process can exit.
        objXLApp.Quit() 'закрываем Excel
        objXLApp = Nothing
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
