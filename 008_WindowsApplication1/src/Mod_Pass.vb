' Identifies the machine from hardware serials and decides how the program may run. HDiscNo reads
' disk, motherboard and processor serials through WMI, falling back to an external helper's output
' file, and turns them into two numbers, aSerial and aSerial2 (the second through HDiscNo2). PRO
' must run after that: it checks the date window and run history kept in per-version registry
' values, derives two activation codes and compares them with the stored key. The result is a mode
' in sSer10 (OWNER, DEMO2 or DEMO) and a restriction level in demoR.
Imports System.Management

Module Mod_Pass

    Dim nsim As String
    Dim ssim As String
    Dim strkM As String
    Dim strkP As String
    Dim strkZ As String = ""
    Dim strk As String = ""
    Dim strk2 As String = ""
    Public Const vFGx = "9250119" ' ver 9.25.1.19
    Public nkey1 As String
    Public Const Trial = 700
    Private HDiscNo2 As Integer
    Public demoR As Integer
    Public aSerial As Long
    Public sActivate As Long
    Public s2Activate As Long

    Public aSerial2 As Long
    Public sActivate2 As Long
    Public s2Activate2 As Long

    Public aActivate As String
    Public rActivate As String
    Public sSerial As String
    Public d1Date As String
    Public fSerial As String
    Public aActivate2 As String
    Public rActivate2 As String
    Public sSerial2 As String
    Public fSerial2 As String
    Public Const ssDate As DateTime = #1/19/2025#  ' дата проверки
    Public Const bbDate As DateTime = #1/9/2026#  ' дата проверки
    Public aaDate As DateTime
    Public ddDate As DateTime
    Public Const ссDate As DateTime = #12/21/2025#  ' дата проверки
    Public sHEX As String
    Public sSer1 As String
    Public sSer2 As String
    Public sSer3 As String
    Public sSer4 As String
    Public sSer5 As String
    Public sSer6 As String
    Public sSer7 As String
    Public sSer8 As String
    Public sSer9 As String
    Public sSer10 As String
    Public DI As Integer = 0
    Public dSer(20) As String
    Public serNo1(20) As String
    Public serNo2(20) As String
    Public serNo3(20) As String
    Public serNo4(20) As String
    Public serNo5(20) As String
    Public Mc As Short
    Public Number As String = ""
    Public Number1 As String = ""
    ''' <summary>
    ''' Returns the SerialNumber of the last Win32_BaseBoard instance that WMI reports, trimmed, or
    ''' an empty string if there is none.
    ''' </summary>
    Public Function GetMotherBoardID() As String
        GetMotherBoardID = String.Empty
        Dim sqlFromWmiClass As New SelectQuery("Win32_BaseBoard")
        Dim mgmtSearch As New ManagementObjectSearcher(sqlFromWmiClass)
        Dim item As ManagementObject

        For Each item In mgmtSearch.Get()
            GetMotherBoardID = item.Item("SerialNumber").ToString
        Next
        GetMotherBoardID = Trim(GetMotherBoardID)
    End Function
    ''' <summary>
    ''' Returns the processorId of the last Win32_processor instance, so on multi-socket machines
    ''' only one CPU counts.
    ''' </summary>
    Public Function GetProcessorID() As String
        GetProcessorID = String.Empty
        Dim sqlFromWmiClass As New SelectQuery("Win32_processor")
        Dim mgmtSearch As New ManagementObjectSearcher(sqlFromWmiClass)
        Dim item As ManagementObject

        For Each item In mgmtSearch.Get()
            GetProcessorID = item.Item("processorId").ToString
        Next
        GetProcessorID = Trim(GetProcessorID)
    End Function
    ''' <summary>
    ''' Writes a value under a registry key named after the running Major.Minor version, so each
    ''' version keeps its own settings. If an error occurs, the value becomes "0" and the write is
    ''' tried again.
    ''' </summary>
    Public Sub PRO_RegS_A(ByVal n As String, ByVal sA As String)
        On Error GoTo m
1:
        nkey1 = Trim(Str(My.Application.Info.Version.Major)) & "." & Trim(Str(My.Application.Info.Version.Minor))

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\SampleVendor\GRpN\" & nkey1, Trim(n), Trim(sA))
        Exit Sub
m:
        sA = "0"
        GoTo 1
    End Sub
    ''' <summary>
    ''' Reads a value from the same version-specific key. A missing value or an error returns
    ''' Nothing, which VB string comparison treats as equal to "".
    ''' </summary>
    Public Function PRO_Reg_A(ByVal n As String) As String
        On Error GoTo 1
        nkey1 = Trim(Str(My.Application.Info.Version.Major)) & "." & Trim(Str(My.Application.Info.Version.Minor))

        PRO_Reg_A = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SampleVendor\GRpN\" & nkey1, Trim(n), Nothing)
1:
    End Function
    ''' <summary>
    ''' Fallback disk serial. Starts the helper program hidden, waits one second for it to write its
    ''' output file, then reads the first field of that file. If the helper cannot start, the
    ''' program ends. If the file cannot be read, the result is "".
    ''' </summary>
    Public Function disk() As String
        Dim iResult As Integer
        Dim sDrive As String = ""
        Dim FileNum As Integer
        Try
            iResult = Shell(My.Application.Info.DirectoryPath + "\Resurse\HDSN.exe", AppWinStyle.Hide)
        Catch ex As Exception
            MessageBox.Show(" error: " + ex.Message)
            End
        End Try

        Threading.Thread.Sleep(1000)

        Try
            FileNum = FreeFile()                                         ' Получение номера файла.
            FileOpen(FileNum, My.Application.Info.DirectoryPath + "\snd.infX", OpenMode.Input)
            Input(FileNum, sDrive)
            FileClose(FileNum)
        Catch ex As Exception
            FileClose(FileNum)
        End Try

        disk = Trim(sDrive)
        log(0) = "0-" & disk
        Write_Gr_log()

        Return disk
    End Function

    ''' <summary>
    ''' Builds the disk list, picks disk n, and turns its serial into a number. For example, serial
    ''' "AB" gives character codes 65 and 66, so ssim is "6566". Reversed this is "6656", and the
    ''' first nine digits give 6656. The call also sets strk2, fSerial, fSerial2 and HDiscNo2 as
    ''' side effects.
    ''' </summary>
    Public Function HDiscNo(ByVal n As Short) As Integer
        D_Akt.сBoxDisk.Items.Clear()

        Dim harddiskQuery As New Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        Dim arrNameDrives As New ArrayList
        Dim hDiscItem As HardDrive
        Dim item As ManagementObject
        Dim itemPM As ManagementObject
        For Each item In harddiskQuery.Get()
            hDiscItem = New HardDrive
            hDiscItem.Model = item("Model").ToString
            hDiscItem.Type = item("InterfaceType").ToString
            hDiscItem.DeviceID = item("DeviceID").ToString
            hDiscItem.index = item("Index").ToString
            arrNameDrives.Add(hDiscItem)
        Next
        ' Physical-media entries are matched to disk drives by position. Entry II is taken to be
        ' the same device as drive II.
        harddiskQuery = New Management.ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
        Dim II As Integer = 0
        Dim sDg As HardDrive
        For Each itemPM In harddiskQuery.Get()
            sDg = arrNameDrives.Item(II)
            If itemPM("SerialNumber") Is Nothing Then
                sDg.SerialNo = "s/n_None"
            Else
                sDg.SerialNo = itemPM("SerialNumber").ToString ' Get PhysicalMedia SN
            End If
            ' Stores each entry until the last drive is reached. The loop then stops, so any extra
            ' media entries are ignored, and Mc ends up holding the index of the last stored
            ' entry.
            If II < arrNameDrives.Count - 1 Then
                serNo1(II) = sDg.SerialNo
                serNo2(II) = sDg.Model
                serNo3(II) = sDg.Type
                serNo4(II) = sDg.DeviceID
                serNo5(II) = sDg.index
                D_Akt.сBoxDisk.Items.Add(serNo5(II) & " - " & serNo2(II) & " - " & serNo3(II) & " - " & serNo1(II))
                II += 1
            Else
                serNo1(II) = sDg.SerialNo
                serNo2(II) = sDg.Model
                serNo3(II) = sDg.Type
                serNo4(II) = sDg.DeviceID
                serNo5(II) = sDg.index
                D_Akt.сBoxDisk.Items.Add(serNo5(II) & " - " & serNo2(II) & " - " & serNo3(II) & " - " & serNo1(II))
                Exit For
            End If
        Next
        Mc = II
        Dim K1 As Short = 0
        Dim i As Integer
        ssim = ""
        strk = Trim(serNo1(n))

        ' An empty serial for the chosen disk falls back to the helper program's result.
        If strk = "" Then
            strk = disk()
        End If

        MP()

        ' With no usable disk serial, the machine string from MP is used instead, with "M&P"
        ' appended.
        If strk = "s/n_None" Or strk = "" Then strk = strk2 + "M&P"

        PRO_RegS_A("03", strk)

        fSerial = Trim(strk)
        Dim strklen As Integer = Len(strk)

        For i = 1 To strklen
            nsim = Mid$(strk, i, 1)
            HDiscNo = Asc(nsim)
            ssim += Trim(Str(HDiscNo))
        Next i

        Open_Gr_log()
        log(0) = "now 0-" & Now()
        log(1) = "now 1-" & serNo1(0) & " -sN; " & serNo2(0) & " -mN; " & serNo3(0) & " -tN"
        log(2) = "now 2-" & strk
        log(3) = "ver 3- " & PRO_Reg_A("106-версия")
        log(4) = "A"
        Write_Gr_log()

        PRO_RegS_A("103", strk2 + "M&P")
        fSerial2 = strk2 + "M&P"

        Dim strklen2 As Integer = strk2.Length
        ' HDiscNo2 is the first nine characters of strk2. Shorter strings are padded with a fixed
        ' digit string, so Val still produces a number.
        If strklen2 >= 9 Then
            HDiscNo2 = Val(Microsoft.VisualBasic.Left(strk2, 9))
        Else
            HDiscNo2 = Val(strk2 + "290619680")
        End If

        HDiscNo = Val(Microsoft.VisualBasic.Left(StrReverse(ssim), 9))

    End Function
    ''' <summary>
    ''' Combines the motherboard and processor serials into strk2. K2 and K3 are the sums of their
    ''' character codes, and strk2 joins K2*K3, K2+K3, K2 and K3 as text. Example: K2=131 and K3=67
    ''' give "8777" &amp; "198" &amp; "131" &amp; "67". If either serial is empty, a fixed marker
    ''' string is used.
    ''' </summary>
    Private Sub MP()

        Dim K1 As Integer = 0, K2 As Integer = 0, K3 As Integer = 0
        Dim i, i2 As Integer
        Dim nsim As String = ""
        Dim sMAC As String
        Dim sProc As String
        sProc = GetProcessorID()
        sMAC = GetMotherBoardID()

        strkP = StrReverse(sProc)
        strkM = StrReverse(sMAC)

        If strkM.Length > 0 And strkP.Length > 0 Then
            For i = 1 To strkM.Length
                K1 = Asc(Mid$(strkM, i, 1))
                K2 += K1
            Next i
            For i2 = 1 To strkP.Length
                K1 = Asc(Mid$(strkP, i2, 1))
                K3 += K1
            Next i2
            strk2 = Trim(Str(K2 * K3)) + Trim(Str(K2 + K3)) + Trim(Str(K2)) + Trim(Str(K3))

        Else : strk2 = "SNtoD&M&PtoN"
        End If
    End Sub
    ''' <summary>
    ''' Runs the licence check. HDiscNo must run first because it fills HDiscNo2. Each failed check
    ''' writes a log line and ends the program with End.
    ''' </summary>
    Public Sub PRO()
        Try
            aSerial = HDiscNo(DI)
            aSerial2 = HDiscNo2
            ddDate = Now()

            ' The program runs only between two fixed dates.
            If ssDate > ddDate Then : Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") + "   >2END " & vbLf & " ------------------------------------------" & vbLf)
                End
            End If
            If bbDate < ddDate Then : Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") + "   =3END " & vbLf & " ------------------------------------------" & vbLf)
                End
            End If

            sSer1 = Microsoft.VisualBasic.Left(Trim(ddDate), 10)

            ' On the first run, value "01" (first run date) and value "05" (last run date) are
            ' both set to today.
            If PRO_Reg_A("01") = "" Then PRO_RegS_A("01", sSer1) : PRO_RegS_A("05", sSer1)

            Dim at, bt As DateTime
            at = PRO_Reg_A("01")
            bt = PRO_Reg_A("05")
            ' Ends the program if the first-run date is later than the last-run date, or if today
            ' is earlier than the last recorded run.
            If at > bt Then : Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") + "   >4END " & vbLf & " ------------------------------------------" & vbLf)
                End
            End If
            If sSer1 < bt Then : Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") + "   <4END " & vbLf & " ------------------------------------------" & vbLf)
                End
            End If

            ' The check passed, so today becomes the last-run date.
            PRO_RegS_A("05", sSer1)

            sSer2 = Str(aSerial)
            PRO_RegS_A("102", Trim(Str(HDiscNo2)))
            PRO_RegS_A("02", sSer2)

            If ссDate < ddDate Then MsgBox("Вам необходимо обновить программу до " & bbDate, MsgBoxStyle.Exclamation, "Предупреждение!")

            ' Fix truncates toward zero. For aSerial=6656, 6656/124*38+2025 gives 4064, and
            ' 6656/377*29-2025 gives -1513. Their sum, 2551, is the activation code "2551".
            sActivate = Fix(aSerial / 124 * 38 + 2025)
            s2Activate = Fix(aSerial / 377 * 29 - 2025)

            aActivate = Microsoft.VisualBasic.Left(Trim(Str(sActivate + s2Activate)), 9)

            sActivate2 = Fix(aSerial2 / 124 * 38 + 2025)
            s2Activate2 = Fix(aSerial2 / 377 * 29 - 2025)

            aActivate2 = Microsoft.VisualBasic.Left(Trim(Str(sActivate2 + s2Activate2)), 9)

            rActivate = PRO_Reg_A("105-ВКА")
            ' A stored key that matches the code from either the disk or the motherboard and
            ' processor counts as owned. The key "111111111" selects DEMO2, and anything else is
            ' DEMO.
            If rActivate = aActivate Or rActivate = aActivate2 Then

                sSer10 = "OWNER"
                sSer8 = Trim(Str(Trial))             ' 700 день
            ElseIf rActivate = "111111111" Then
                sSer10 = "DEMO2"
                If sSer10 = "DEMO2" And sSer6 < 55 Then sSer8 = Trim(Str(55))

            Else
                sSer10 = "DEMO"
                sSer8 = Trim(Str(15))            ' 15 дней для DEMO
            End If
            PRO_RegS_A("08", "#000000" & sSer8)
            PRO_RegS_A("09", "#00" & sSer10)

            ' The run counter "06" is raised by one on every run and stored with leading zeros.
            ' Val ignores those zeros when it is read back.
            sSer6 = PRO_Reg_A("06")
            Dim sSer6w As Integer = Val(sSer6)
            sSer6w += 1
            PRO_RegS_A("06", "000000" & Trim(Str(sSer6w)))

            If sSer10 = "DEMO" Then
                ' demoR is 1 within the allowance: 15 runs for DEMO, 55 for DEMO2, Trial for
                ' OWNER. It rises to 2 for a demo or 3 for an owner only once the counter exceeds
                ' the allowance and the stored version is at least vFGx. An owner within the
                ' allowance gets 0.
                If sSer6w > 15 And Val(vFGx) <= Val(PRO_Reg_A("106-версия")) Then demoR = 2 Else demoR = 1
            End If
            If sSer10 = "DEMO2" Then
                If sSer6w > 55 And Val(vFGx) <= Val(PRO_Reg_A("106-версия")) Then demoR = 2 Else demoR = 1
            End If

            If sSer10 = "OWNER" Then
                If sSer6w > Trial And Val(vFGx) <= Val(PRO_Reg_A("106-версия")) Then demoR = 3 Else demoR = 0
            End If

        Catch ex As Exception
            MessageBox.Show(" error: " + ex.Message)
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") + " error: " & ex.Message & vbLf + " ------------------------------------------")
            End
        End Try
    End Sub

End Module
