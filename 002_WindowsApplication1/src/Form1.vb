' Builds a yearly schedule workbook in Excel when the form is activated, then either opens the
' saved file or plays a sound, and closes the form. The Activated handler loads the data, builds
' the book name from iniB(2), the RUTPTmp row picked by RUTPTmp(40, 3) and strYear, and creates
' the workbook through late-bound COM. It then calls tabl1, tabl2 or tabl3 according to iniB(7)
' and saves into the folder given by iniB(1). itab sets P flags per TP row, while itab1, itab2 and
' itab3 copy selected TP rows into the shared ep arrays; all state lives in public fields on the
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' objXLApp, objWbNewBook and xlSheet are late-bound COM references set by CreateXlBook and
    ''' dropped to Nothing before Excel is quit.
    ''' </summary>
    Public objXLApp
    Public objWbNewBook
    Public xlSheet
    ''' <summary>
    ''' sDirName is assigned only in Save_XlBook, so the file opened after saving depends on that
    ''' call having run first.
    ''' </summary>
    Public sDirName, sWbName, sSName, r200 As Object
    Public bVisible As Boolean
    Dim tc, tcEP, toep As Short
    Dim b, KOL As Integer
    Public y, TTT As Integer
    Public M1(700) As Integer
    ''' <summary>
    ''' P is indexed by TP row number, while Pi and Pip are indexed by the compacted position tcEP.
    ''' </summary>
    Public P(1024), Pi(1024), Pip(1024) As Short
    ''' <summary>
    ''' Row k of epTP is the k-th TP row that passed the current filter; epY_TP is indexed by year
    ''' offset, month slot 0–12, that row and column.
    ''' </summary>
    Public epTP(1024, 32), epY_TP(10, 12, 1024, 32), tY_TP(10, 12, 1024, 32) As String
    Public UUU, ts As String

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
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon

#Region "Отчет"

  
    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Try
            ' The loaded data must be in place before BD_U, RUTPTmp and iniB are read below.
            Call open_base_ini()

            NotifyIcon1.Text = "идет процесс...1"
            Call Open_tempMyGRAFIC2()

            NotifyIcon1.Text = "идет процесс...2"

            KOL = Int(BD_U(1, 13))
            TTT = Val(RUTPTmp(40, 3))

            ' For example, iniB(2) "A", RUTPTmp(TTT, 2) "B" and strYear "2024" give "A-B-2024".
            sWbName = iniB(2) & "-" & RUTPTmp(TTT, 2) & "-" & strYear

            sSName = "График на " & strYear

            Call CreateXlBook()
            ' Val of an empty or non-numeric setting is 0, so it falls to tabl3; a value such as
            ' "3" matches no branch and the book is saved without any table routine.
            If Val(iniB(7)) < 1 Then
                Call tabl3()
            End If
            If iniB(7) = "1" Then
                Call tabl1()
            End If
            If iniB(7) = "2" Then
                Call tabl2()
            End If
            NotifyIcon1.Text = "процесс завершен"

            Call Save_XlBook()
        Catch ex As Exception
            ' Excel is quit and its references dropped before logging; End then stops the whole
            ' application, so the second block never runs.
            objWbNewBook = Nothing
            If objXLApp IsNot Nothing Then objXLApp.Quit()
            objXLApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Call Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " Ошибка при создании excel - ГОДОВОЙ " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & ex.Message & vbLf & " ------------------------------------------" & vbLf)

            End
        End Try
        Try
            ' For the listed iniB(3) codes the saved file is opened maximized with its associated
            ' program; otherwise x.wav from the program folder plays to the end before the form
            ' closes.
            If iniB(3) = "4" Or iniB(3) = "7" Or iniB(3) = "9" Or iniB(3) = "10" Or iniB(3) = "12" Or iniB(3) = "13" Or iniB(3) = "14" Or iniB(3) = "15" Then
                Process.Start(New ProcessStartInfo(sDirName + sWbName + ".xlsx") With {.WindowStyle = ProcessWindowStyle.Maximized})
            Else
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\x.wav", AudioPlayMode.WaitToComplete)

            End If


            ' Collecting after the COM references are dropped lets their runtime wrappers be
            ' finalized.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' Closing here means the form does its work only once.
            Me.Close()
        Catch ex As Exception

            GC.Collect()
            GC.WaitForPendingFinalizers()
            End
        End Try
    End Sub
   


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub


    Sub CreateXlBook()
        objXLApp = CreateObject("Excel.Application")
        If Not (objXLApp Is Nothing) Then
            With objXLApp
                ' With one sheet per new book, Worksheets.Add inserts a second sheet, and that new
                ' sheet is the one given sSName.
                .SheetsInNewWorkbook = 1
                objWbNewBook = .Workbooks.Add
            End With
            If Not (objWbNewBook Is Nothing) Then
                xlSheet = objXLApp.ActiveWorkBook.Worksheets.Add
                xlSheet.Name = sSName
            End If
        End If
    End Sub

    Private Sub Save_XlBook()
        sDirName = iniB(1)


        ' If the folder is missing, the method returns before SaveAs and nothing is written.
        If Not IO.Directory.Exists(sDirName) Then
            Exit Sub
        End If
        ' The path is plain concatenation, so iniB(1) must end with a directory separator, as in
        ' "C:\out\" + "A-B-2024" + ".xlsx".
        objWbNewBook.SaveAs(sDirName + sWbName + ".xlsx")

        objWbNewBook = Nothing
        objXLApp.Quit()
        objXLApp = Nothing

        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub
    Private Sub itab()
        TTT = Val(RUTPTmp(40, 3))
        ' y is an offset from 2019, so 2024 gives 5; the first bound of epY_TP allows only 0–10.
        y = Val(strYear) - 2019

        For i = 0 To 1024
            If TP(i, 4) <> "" Then
                ' tc is not reset here, so repeated calls keep adding to it.
                tc = tc + 1
                ' A row is flagged 1 when its yTPTmp entry is anything but "0" or month slot 0 of
                ' Y_TP has a non-empty column 4.
                If yTPTmp(TTT, y, i) <> "0" Or Y_TP(y, 0, i, 4) <> "" Then
                    P(i) = 1
                Else
                    P(i) = 0
                End If
            End If
        Next
        NotifyIcon1.Text = "идет процесс...3"

        Call tabl()
    End Sub

    Private Sub itab1()
        tcEP = 0
        UUU = "ЭЛЕКТРОПИТАНИЕ"
        TTT = Val(RUTPTmp(40, 3))
        y = Val(strYear) - 2019

        For i = 0 To 1024
            ' And binds tighter than Or, so a row qualifies when column 8 is "ЭП" or column 2
            ' starts with "02.", in both cases only with a non-empty column 1.
            If (TP(i, 8) = "ЭП") And (TP(i, 1) <> "") Or ((Strings.Left(TP(i, 2), 3) = "02.") And (TP(i, 1) <> "")) Then
                For v = 0 To 32
                    epTP(tcEP, v) = TP(i, v)
                    ' Column 3 takes the trimmed tpTXT_ text when there is one, otherwise the TP
                    ' value.
                    If v = 3 Then
                        If tpTXT_(i, 0) <> "" Then
                            ts = Trim(tpTXT_(i, 0))
                            epTP(tcEP, v) = ts '*****ЕСЛИ БУДЕТ ИЗМЕНЕНИЕ В ТП*				
                        Else
                            ts = ""
                            epTP(tcEP, v) = TP(i, v)
                        End If
                    End If
                Next
                ' Only rows flagged 0 get Pip and the 13 month slices copied from Y_TP.
                If yTPTmp(TTT, y, i) <> "0" Or Y_TP(y, 0, i, 4) <> "" Then
                    Pi(tcEP) = 1
                Else
                    Pi(tcEP) = 0
                    ' TP(i, 1) is converted implicitly to Short, so it must be numeric text within
                    ' the Short range.
                    Pip(tcEP) = TP(i, 1)
                    For j2 = 0 To 12
                        For v = 0 To 32
                            epY_TP(y, j2, tcEP, v) = Y_TP(y, j2, i, v)
                        Next
                    Next
                End If
                ' After the loop tcEP equals the number of epTP rows filled.
                tcEP = tcEP + 1
            End If
        Next
    End Sub

    Private Sub itab2()
        tcEP = 0
        UUU = "без ЭЛЕКТРОПИТАНИЯ"
        TTT = Val(RUTPTmp(40, 3))
        y = Val(strYear) - 2019
        Dim i As Integer
        Try
            For i = 0 To 1024
                ' This selects the rows with non-empty column 1 that itab1 leaves out.
                If TP(i, 8) <> "ЭП" And TP(i, 1) <> "" And ((Strings.Left(TP(i, 2), 3) <> "02." And TP(i, 1) <> "")) Then
                    For v = 0 To 32
                        epTP(tcEP, v) = TP(i, v)
                        If v = 3 Then
                            If tpTXT_(i, 0) <> "" Then
                                ts = Trim(tpTXT_(i, 0))
                                epTP(tcEP, v) = ts '*****ЕСЛИ БУДЕТ ИЗМЕНЕНИЕ В ТП*				
                            Else
                                ts = ""
                                epTP(tcEP, v) = TP(i, v)
                            End If
                        End If
                    Next
                    If yTPTmp(TTT, y, i) <> "0" Or Y_TP(y, 0, i, 4) <> "" Then
                        Pi(tcEP) = 1
                    Else
                        Pi(tcEP) = 0
                        Pip(tcEP) = TP(i, 1)
                        For j2 = 0 To 12
                            For v = 0 To 32
                                epY_TP(y, j2, tcEP, v) = Y_TP(y, j2, i, v)
                            Next
                        Next
                    End If
                    tcEP = tcEP + 1
                End If
            Next
        Catch ex As Exception
            ' An error stops the loop at row i, leaving the rows before it filled, and shows that
            ' index.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!" & vbLf & "i=" & i)
        End Try
    End Sub

    Private Sub itab3()
        tcEP = 0
        UUU = ""
        TTT = Val(RUTPTmp(40, 3))
        y = Val(strYear) - 2019

        For i = 0 To 1024
            ' Every row with a non-empty column 1 is taken, whatever its type.
            If TP(i, 1) <> "" Then
                For v = 0 To 32
                    epTP(tcEP, v) = TP(i, v)
                    If v = 3 Then
                        If tpTXT_(i, 0) <> "" Then
                            ts = Trim(tpTXT_(i, 0))
                            epTP(tcEP, v) = ts '*****ЕСЛИ БУДЕТ ИЗМЕНЕНИЕ В ТП*				
                        Else
                            ts = ""
                            epTP(tcEP, v) = TP(i, v)
                        End If
                    End If
                Next
                If yTPTmp(TTT, y, i) <> "0" Or Y_TP(y, 0, i, 4) <> "" Then
                    Pi(tcEP) = 1
                Else
                    Pi(tcEP) = 0
                    Pip(tcEP) = TP(i, 1)
                    For j2 = 0 To 12
                        For v = 0 To 32
                            epY_TP(y, j2, tcEP, v) = Y_TP(y, j2, i, v)
                        Next
                    Next
                End If
                tcEP = tcEP + 1
            End If
        Next
    End Sub


#End Region

End Class
