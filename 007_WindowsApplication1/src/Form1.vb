' Runs a one-shot job when the form is first activated: it hides the window behind a tray icon,
' calls open_base_ini and Open_tempMyGRAFIC2, then builds, fills and saves an Excel workbook
' through late-bound COM. The Excel objects live in shared fields, so CreateXlBook, ITabTP and
' Save_XlBook must run in that order. Any failure quits Excel, writes a log entry and ends the
' program. On success, a setting decides whether the saved file is opened or a sound is played,
' and then the form closes.
Imports System.Drawing.Color
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared As Object, so every Excel call is late-bound. CreateXlBook sets them, and
    ''' Save_XlBook or the error handler releases them.
    ''' </summary>
    Public objXLApp, objWbNewBook, xlSheet As Object
    Dim DocProps, DProps As Object
    ''' <summary>
    ''' Set only by Save_XlBook; Form1_Activated later joins it with sWbName to open the saved file.
    ''' </summary>
    Public sDirName As String
    Public sWbName, sSName As String

    Dim b, KOL As Integer
    Public ccsm As Short = 0
    Public YY, x As Integer
    Dim ch As Integer
    Dim chi, KTP As Integer
    Dim ktp1, ktp2, ktp3, ktp4, ktp5, ktp6 As Integer
    Dim rk, chet, im As Integer
    Dim p1, r200, ktpr As Integer
    Dim KOL_TP, KTPl As Integer
    Dim KTP8(30, 3) As String
    Dim TP_2(31, 1024, 30) As String
    Dim SS As Short
    Dim OB2 As String
    Dim rsm As Integer
    Public TI As Short = 0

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
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Идет процесс создания графика"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Идет процесс создания графика"
        Me.NotifyIcon1.Visible = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "16-0.png")
        Me.ImageList1.Images.SetKeyName(1, "16-1.png")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 84)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "TProcessToExcel"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ShowInTaskbar = False
        NotifyIcon1.Visible = True
        Me.Hide()
        
        Try
            '----------общие процедуры для создания таб. и граф.----------
            open_base_ini()
            NotifyIcon1.Text = "идет процесс...1"
            Open_tempMyGRAFIC2()

            NotifyIcon1.Text = "идет процесс...2"

            ' Joins the year, the localized month name and BD_U(1, 12) with underscores. MonthName
            ' needs strMonth to evaluate to 1 to 12; for example, "3" gives the current culture's
            ' name for March.
            sWbName = strYear & "_" & (MonthName(Val(strMonth))) & "_" & BD_U(1, 12)
            ' Must be set before CreateXlBook, which assigns it as the worksheet name.
            sSName = "График на " & (MonthName(Val(strMonth))) & " " & strYear
            CreateXlBook()
            ITabTP()
            Save_XlBook()

            NotifyIcon1.Text = "процесс...завешен"
            ' Timer1 is stopped here and nowhere else.
            Timer1.Stop()

        Catch ex As Exception
            ' Drops the references, quits Excel and forces collection with finalizers so the COM
            ' objects are freed and the Excel process can exit. End then terminates the
            ' application, so the open-or-sound step never runs.
            objWbNewBook = Nothing
            If objXLApp IsNot Nothing Then objXLApp.Quit()
            objXLApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " Ошибка при создании excel - график " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & ex.Message & vbLf & " ------------------------------------------" & vbLf)
            End
        End Try
        '-------------------------------------------------------------------------
        Try
            ' For the listed values the workbook opens maximized; otherwise x.wav from the
            ' application folder plays and the call blocks until it finishes.
            If iniB(3) = "1" Or iniB(3) = "5" Or iniB(3) = "6" Or iniB(3) = "7" Or iniB(3) = "11" Or iniB(3) = "13" Or iniB(3) = "14" Or iniB(3) = "15" Then
                Process.Start(New ProcessStartInfo(sDirName & sWbName & ".xlsx") With {.WindowStyle = ProcessWindowStyle.Maximized})
            Else
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\x.wav", AudioPlayMode.WaitToComplete)
            End If
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
        End Try
        '-------------------------------------------------------
        Close()

    End Sub

    Public Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    Public Sub CreateXlBook()
        '-------------Создание новой табл.----------------------        
        objXLApp = CreateObject("Excel.Application") 'Создаём объект Excel.Application   
        If objXLApp Is Nothing Then
        Else
            ' The new book starts with one sheet, and Worksheets.Add inserts another. The added
            ' sheet is the one named and filled.
            objXLApp.SheetsInNewWorkbook = 1
            objXLApp.DisplayAlerts = False
            objWbNewBook = objXLApp.Workbooks.Add
            If objWbNewBook Is Nothing Then
                Exit Sub
            End If
            xlSheet = objXLApp.ActiveWorkBook.Worksheets.Add
            xlSheet.Name = sSName
            ''== Убираем линии сетки ============================================
            objXLApp.ActiveWindow.DisplayGridlines = False
        End If
    End Sub
    Private Sub Save_XlBook()
        ''== СОХРАНЯЕМ Созданную рабочую книгу ==============================
        objXLApp.DisplayAlerts = True
        DocProps = objWbNewBook.BuiltinDocumentProperties
        DocProps("Author").Value = "Grafik+"

        ' iniB(1) is concatenated directly with the file name, so it must end with a path
        ' separator.
        sDirName = iniB(1)
        ' Если папки нет, книга не сохраняется.
        If Not IO.Directory.Exists(sDirName) Then
            ' Returns with Excel still running and the workbook unsaved and open.
            Exit Sub
        Else
            objWbNewBook.SaveAs(sDirName & sWbName & ".xlsx")
            objWbNewBook = Nothing
            ' Same release sequence as the error handler, so Excel can close once the book is
            ' written.
            objXLApp.Quit()
            objXLApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
    End Sub

End Class
