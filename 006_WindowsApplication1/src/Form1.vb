Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel

Partial Public Class Form1
    Public objXLApp As Object
    Public objWbNewBook As Object
    Public xlSheet As Object
    Private xlApp As New Microsoft.Office.Interop.Excel.Application
    Private xlWB As Workbook
    Private DocProps As Object
    Private DProps As Object
    Public sDirName As String
    Public sWbName As String
    Public sSName As String
    Public fna As String
    Public ts As String
    Dim b As Integer ' номер дня месяца
    Dim KOL As Integer ' количество всего работ в ЖДУ
    Dim ch As Integer ' счетчик 1
    Dim chi As Integer ' счетчик 2
    Dim KTP As Integer ' количество все ктп 
    Dim ktp1 As Integer ' счетчик ктп для 1-й страницы
    Dim ktp2 As Integer ' счетчик ктп для 2-й страницы
    Dim ktp3 As Integer ' счетчик ктп для 3-й страницы
    Dim ktp4 As Integer ' счетчик ктп для 4-й страницы
    Dim ktp5 As Integer ' счетчик ктп для 5-й страницы
    Dim ktp6 As Integer ' счетчик ктп для 6-й страницы
    Dim rk As Integer ' номер ржд
    Dim chet As Integer ' счетчик порядкового номера записи 
    Dim im As Integer ' счетчик исполнителей
    Dim p1 As Integer ' счетчик пк работы в РЖД
    Dim r200 As Integer ' сумма отметок в РЖД
    Dim ktp8 As Integer ' сумма обработанных ктп
    Dim ktpr As Integer ' сумма ктп в РЖД
    Dim KOL_TP As Integer
    Dim exO As Integer
    Dim KTP_8(7) As Single ' количество ктп страницы 8
    Dim TP_2(31, 1024, 30) As String '   индекс 1-го строки 0-31, индекс 2-го рж, индекс 3-го ктп
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            Call open_base_ini()
            
            NotifyIcon1.Text = "идет процесс."
            
            Call Open_tempMyGRAFIC2()
            NotifyIcon1.Text = "идет процесс..."

            ' An empty setting is treated like "0", which means one workbook with a sheet for each
            ' section.
            If iniB(9) = "0" Or iniB(9) = "" Then ' если выодной файл 1-номер 0-все
                sWbName = "ШУ-ВР" & "_" & MonthName(Val(strMonth)) & "_" & strYear ' имя рабочей книги
                ' создаем рабочую книгу
                Try
                    ' When the open succeeds, objXLApp holds this workbook rather than an Excel
                    ' application, and exO = 1 tells Save_XlBook to close it in place instead of
                    ' calling SaveAs.
                    objXLApp = xlApp.Workbooks.Open(iniB(1) & sWbName & ".xlsx")
                    exO = 1
                Catch ex As Exception
                    Call CreateXlBook()
                    exO = 0
                End Try

                rk = 1
                For rk = 1 To 30
                    If LRK(rk) = 1 Then
                        ' Str adds a leading space to positive numbers, so section 5 gives "РЖ_
                        ' 5-…". The whole name must stay within Excel's 31-character sheet-name
                        ' limit.
                        sSName = "РЖ_" & Str(rk) & "-" & BD_RU(rk, 1) & "_" & MonthName(Val(strMonth), True) & "_" & Strings.Right(strYear, 2) ' создание листа 
                        Try
                            ' Worksheets(name) throws when the sheet is missing, so the Catch
                            ' branch is the normal path for a new section sheet.
                            xlSheet = objXLApp.Worksheets(sSName)
                            If Not IsNothing(xlSheet) Then
                                ' The existing sheet is cleared before it is refilled, so cells
                                ' left from an earlier run do not survive next to the new data.
                                xlSheet.Cells.Clear
                                Call ITabRJ()
                            End If
                        Catch exs1 As Exception
                            Call CreateXlSheet()
                            Call ITabRJ()
                        End Try
                    End If
                Next
                NotifyIcon1.Text = "процесс завершен"

                Call Save_XlBook()

                ' открывем рабочую книгу
                ' если не существует создаем рабочую книгу  и заполняем все ржд
            Else
                rk = 1
                For rk = 1 To 30
                    If LRK(rk) = 1 Then
                        ' In this mode each section gets its own Excel instance and workbook,
                        ' which Save_XlBook saves and quits before the next section starts.
                        sWbName = "ШУ-ВР" & "_" & Str(rk) & "-" & BD_RU(rk, 1) & "_" & MonthName(Val(strMonth)) & "_" & strYear ' задание имени рабочей книги в учетной системы пользователя
                        sSName = "РЖ_" & Str(rk) & "-" & BD_RU(rk, 1) & "_" & MonthName(Val(strMonth), True) & "_" & Strings.Right(strYear, 2) ' создание листа проверяется в процессе создания рабочей книги
                        If LRK(rk) = 1 Then ' если есть РЖД обходчик
                            ' создаем рабочую книгу
                            Call CreateXlBook()
                            Call ITabRJ()
                            NotifyIcon1.Text = "процесс завершен"
                            Call Save_XlBook()
                        End If
                    End If
                Next
            End If
        Catch exs As Exception
            ' Excel is released before logging, and End then stops the program, so the output step
            ' below never runs after a failure.
            objWbNewBook = Nothing
            If objXLApp IsNot Nothing Then objXLApp.Quit()
            objXLApp = Nothing
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " Ошибка при создании excel - пер ШУ-ВР " & vbLf & _
                     "Ошибка: " & vbLf & exs.ToString & vbLf & exs.Message & vbLf & _
                    " ------------------------------------------" & vbLf)
            End
        End Try

        Try
            ' Only these iniB(3) codes open the finished workbook. Any other value only plays the
            ' sound.
            If iniB(3) = "3" Or iniB(3) = "6" Or iniB(3) = "8" Or iniB(3) = "10" Or iniB(3) = "11" Or iniB(3) = "12" Or iniB(3) = "14" Or iniB(3) = "15" Then
                System.Diagnostics.Process.Start(New ProcessStartInfo(sDirName & sWbName & ".xlsx") With {.WindowStyle = ProcessWindowStyle.Maximized})
            Else
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\x.wav", AudioPlayMode.WaitToComplete)
            End If
            End
        Catch exf As Exception
            MessageBox.Show("Ошибка: " & exf.ToString & vbLf & exf.Message & " !!!")
            End
        End Try

    End Sub
    Public Sub CreateXlBook()
        ' создаем приложение
        If iniB(9) = "0" Or iniB(9) = "" Then
            objXLApp = CreateObject("Excel.Application")
            If objXLApp Is Nothing Then Exit Sub
            ' создаем рабочую книгу
            objWbNewBook = objXLApp.Workbooks.Add ' рабочая книга добавлена
            If objWbNewBook Is Nothing Then Exit Sub
        End If
        If iniB(9) = "1" Then
            objXLApp = CreateObject("Excel.Application")
            If objXLApp Is Nothing Then Exit Sub ' проверка приложение в памяти
            ' The new book starts with a single default sheet before the section sheet is added.
            objXLApp.SheetsInNewWorkbook = 1
            objWbNewBook = objXLApp.Workbooks.Add ' рабочая книга добавлена
            If objWbNewBook Is Nothing Then Exit Sub
            xlSheet = objXLApp.ActiveWorkBook.Worksheets.Add
            xlSheet.Name = sSName
        End If
    End Sub
    Public Sub CreateXlSheet()
        xlSheet = objXLApp.Worksheets.Add
        xlSheet.Name = sSName
    End Sub
    Private Sub Save_XlBook()

        If iniB(9) = "0" Or iniB(9) = "" Then
            sDirName = iniB(1)
            ' If the output directory does not exist, the method returns without saving.
            If Not IO.Directory.Exists(sDirName) Then Exit Sub
            ' процесс сохранения
            If exO = 1 Then
                DocProps = objXLApp.BuiltinDocumentProperties
                DocProps("Author").Value = "Grafik+"
             
                objXLApp.Close(SaveChanges:=True)
            End If
            If exO = 0 Then
                DocProps = objWbNewBook.BuiltinDocumentProperties
                DocProps("Author").Value = "Grafik+"
              
                ' The path is joined directly, so iniB(1) must end with a path separator.
                objWbNewBook.SaveAs(sDirName & sWbName & ".xlsx") ' сохранение книги
                objXLApp.Quit()
            End If
          
            objXLApp = Nothing
            ' The forced collection and wait release the COM wrappers, so the Excel process can
            ' exit.
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
        End If
        If iniB(9) = "1" Then
            sDirName = iniB(1)
            If Not IO.Directory.Exists(sDirName) Then Exit Sub
            objWbNewBook.SaveAs(sDirName & sWbName & ".xlsx") ' сохранение книги
            objWbNewBook = Nothing
            objXLApp.Quit()
            objXLApp = Nothing
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
        End If
    End Sub

End Class
