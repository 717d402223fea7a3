' Builds one monthly plan workbook through late-bound Excel automation in a single unattended run,
' with a hidden, disabled form that only hosts the load handler and a tray icon. Form1_Load sets
' the workbook and sheet names, then calls CreateXlBook, which stores the Excel objects in public
' fields. It fills the sheet with ITabTP or ITabRJ, depending on the executable's file name.
' Save_XlBook writes the file to disk, sets fna and releases Excel, and fna then decides which
' file is opened. Each exit path ends the process with End.
Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Late-bound COM references: CreateXlBook sets them, and Save_XlBook or the error path in
    ''' Form1_Load clears them.
    ''' </summary>
    Public objXLApp, objWbNewBook, xlSheet As Object
    Dim DocProps, DProps As Object

    Public sDirName, sWbName, sSName As String
    Public fna As String
    Dim b, KOL As Integer
    Public YY As Integer
    Dim ch, chi, KTP, ktp1, ktp2, ktp3, ktp4, ktp5, ktp6, ktp8, rk, chet, im, p1, r200, ktpr As Integer
    Dim KOL_TP As Integer
    Dim KTP_8(7) As Single
    Dim TP_2(31, 1024, 30) As String
    Public ts As String = ""
    Dim ce As String = ""
    Dim ce1 As String = ""
    Dim ce2 As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base disposal run even when disposing the components throws.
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
        Me.ClientSize = New System.Drawing.Size(10, 10)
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

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            open_base_ini()

            NotifyIcon1.Text = "идет процесс."
            Open_tempMyGRAFIC2()
            NotifyIcon1.Text = "идет процесс..."
            '--------------------------------------------------------------------------------------
            sWbName = "ШУ-ВР_" & strYear & "_" & MonthName(Val(strMonth)) & "_" & BD_U(1, 12)
            sSName = "План (ШУ-ВР) на " & MonthName(Val(strMonth)) & " " & strYear
            CreateXlBook()
            ' Laid down also as mXTPprint.exe: started under that name it builds the TP plan instead.
            If LCase(IO.Path.GetFileName(Application.ExecutablePath)) = "mxtpprint.exe" Then ITabTP() Else ITabRJ()
            '-------------------------------------------------------------------------------
            NotifyIcon1.Text = "процесс...завешен"
            ' Save_XlBook sets fna, which the opening step below reads.
            Save_XlBook()


        Catch ew As Exception
            ' Clearing the references and forcing collection lets the Excel process exit. The
            ' error is then passed to Logi, and End stops the run before the file-opening step.
            objWbNewBook = Nothing
            If objXLApp IsNot Nothing Then
                objXLApp.Quit()
            End If
            objXLApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " Ошибка при создании excel - ШУ-ВР " & vbLf & _
                 "Ошибка: " & vbLf & ew.ToString & vbLf & ew.Message & vbLf & " ------------------------------------------" & vbLf)

            End
        End Try
        Try


            ' Only these setting codes open the saved workbook maximized through its shell file
            ' association. Any other code plays x.wav and waits for it to finish before ending.
            If iniB(3) = "2" Or iniB(3) = "5" Or iniB(3) = "8" Or iniB(3) = "9" Or iniB(3) = "11" Or iniB(3) = "12" Or iniB(3) = "13" Or iniB(3) = "15" Then
                ' Открыть в офисе
                Process.Start(New ProcessStartInfo(fna & ".xlsx") With {.WindowStyle = ProcessWindowStyle.Maximized})
            Else
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\x.wav", AudioPlayMode.WaitToComplete)
            End If
            End

        Catch ex2 As Exception
            MessageBox.Show("Ошибка: " & ex2.ToString & vbLf & ex2.Message & " !!!")
            End

        End Try
    End Sub


    Public Sub CreateXlBook()
        ' When creation yields Nothing, no workbook or sheet is set.
        objXLApp = CreateObject("Excel.Application")

        If objXLApp Is Nothing Then
        Else
            ' The new workbook starts with one sheet. Worksheets.Add inserts a second sheet before
            ' it, and that active new sheet is the one renamed, so the book ends with two sheets.
            objXLApp.SheetsInNewWorkbook = 1
            objWbNewBook = objXLApp.Workbooks.Add

            If objWbNewBook Is Nothing Then
                Exit Sub
            Else
                xlSheet = objXLApp.ActiveWorkBook.Worksheets.Add
                ' переименуем рабочий лист
                xlSheet.Name = sSName
            End If
        End If
    End Sub

    Private Sub Save_XlBook()
        DocProps = objWbNewBook.BuiltinDocumentProperties()

        DocProps("Author").Value = "Grafik+"

        'королевство -выбор папки
        sDirName = iniB(1)
        ' When the folder is absent no save happens. iniB(1)
        ' must end with a path separator because the name is appended directly.
        If Not IO.Directory.Exists(sDirName) Then
        Else
            '--------------------------------
            ' Экспорт в ексель
            fna = sDirName & sWbName
            ' If the first SaveAs fails, it retries once with an HHmmss suffix, for example "name
            ' 142530.xlsx". A second failure propagates to Form1_Load's handler.
            Try
                objWbNewBook.SaveAs(fna & ".xlsx")
            Catch ex As Exception
                fna = fna & " " & Format(Now(), "HHmmss")

                objWbNewBook.SaveAs(fna & ".xlsx")
            End Try



            ' These lines run only after a successful save. When the folder is missing, Excel
            ' stays running until the process ends.
            objWbNewBook = Nothing
            objXLApp.Quit()
            objXLApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If

    End Sub



End Class
End Namespace
