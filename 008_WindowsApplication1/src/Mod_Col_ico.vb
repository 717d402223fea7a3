' Gives the program's folders custom icons and registers the .grfx file type. SetSystem writes a
' Desktop.ini that points at an icon inside grfIL9.dll, then marks the folder read-only. cmdICO
' sets the shared txtIcon and txtFolder fields before each SetSystem call, because SetSystem reads
' the file location and icon index from those fields. assProga writes the Windows Registry
' association and copies a file path passed on the command line into FPathZ.
Imports Microsoft.VisualBasic
Imports System

Module Mod_Col_ico
    Public txtIcon As String
    Public txtFolder As String
    Private Const MAX_PATH As Long = 260
    Private Const REG_SZ As Integer = 1

    ''' <summary>
    ''' Adds a trailing backslash only when the path is longer than three characters, so "C:\Data"
    ''' becomes "C:\Data\" while a drive root "C:\" is kept as it is.
    ''' </summary>
    Public Function ReallyPath(ByVal PathDir As String) As String
        If Len(PathDir) > 3 Then
            ReallyPath = PathDir & "\"
        Else
            ReallyPath = PathDir
        End If
    End Function
    Public Sub SetSystem(ByVal DirPath As String)
        ' Every failure in this sub is skipped silently, so a folder that cannot be written simply
        ' keeps its old look.
        On Error Resume Next
        ' Deletes any old Desktop.ini and clears the folder's attributes first, so the new file
        ' can be created.
        SetNormal(DirPath)
        Dim sw As New IO.StreamWriter(txtFolder & "\Desktop.ini")
        With sw
            .WriteLine("[.ShellClassInfo]")
            ' A negative IconIndex selects an icon by its resource ID rather than by its position
            ' in the file.
            .WriteLine("ICONFILE=" & My.Application.Info.DirectoryPath & "\grfIL9.dll")
            .WriteLine("IconIndex=" & txtIcon)
        End With
        sw.Dispose()
        ' The shell reads a folder's Desktop.ini only when the folder has the read-only or system
        ' attribute, which is why this is set last.
        SetAttr(DirPath, vbReadOnly)
    End Sub
    Public Sub SetNormal(ByVal DirPath As String)
        On Error Resume Next
        Kill(ReallyPath(DirPath) & "Desktop.ini")
        SetAttr(DirPath, vbNormal)
    End Sub
    Public Sub cmdICO()
        txtIcon = "-9"
        txtFolder = Application.StartupPath
        SetSystem(txtFolder)

        txtIcon = "-7"
        txtFolder = (Application.StartupPath & "\GData")
        SetSystem(txtFolder)

        txtIcon = "-5"
        txtFolder = (Application.StartupPath & "\GData\Photo")
        SetSystem(txtFolder)

        txtIcon = "-8"
        txtFolder = (Application.StartupPath & "\Resurse")
        SetSystem(txtFolder)

        txtIcon = "-1"
        txtFolder = (Application.StartupPath & "\графики")
        SetSystem(txtFolder)

        txtIcon = "-4"
        txtFolder = (Application.StartupPath & "\графики в печать\")
        SetSystem(txtFolder)
    End Sub

    Public Sub assProga()
        Dim KeyValue As String : Dim strAnswer As String = "no"
        KeyValue = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\.grfx", "", Nothing)

        Try
            ' A missing key makes GetValue return Nothing, which equals "" here; iICO = 1 forces
            ' the association to be rewritten.
            If KeyValue = "" Or iICO = 1 Then
                My.Computer.Registry.ClassesRoot.CreateSubKey(".grfx").SetValue("", "grfx", Microsoft.Win32.RegistryValueKind.String)   ' creating and adding default key
                My.Computer.Registry.ClassesRoot.CreateSubKey("grfx\DefaultIcon").SetValue("", My.Application.Info.DirectoryPath & "\grfIL9.dll,1", Microsoft.Win32.RegistryValueKind.String)
                ' Quoting %l keeps a path that contains spaces as a single argument.
                My.Computer.Registry.ClassesRoot.CreateSubKey("grfx\shell\open\command").SetValue("", Application.ExecutablePath & " " & Chr(34) & "%l" & Chr(34) & " ", Microsoft.Win32.RegistryValueKind.String)
                strAnswer = "OK"
            End If

            Dim strFileContents As String
            Dim strFileName As String
            Dim strFilePath As String
            If My.Application.CommandLineArgs.Count > 0 Then
                ' A missing or unreadable file also ends up in the Catch block below, which shows
                ' the administrator message.
                strFileContents = My.Computer.FileSystem.ReadAllText(My.Application.CommandLineArgs.Item(0))
                strFileName = My.Computer.FileSystem.GetName(My.Application.CommandLineArgs.Item(0))
                strFilePath = My.Computer.FileSystem.GetParentPath(My.Application.CommandLineArgs.Item(0))
                FPathZ = strFilePath & "\" & strFileName
            End If

        Catch ex As Exception
            MsgBox(" ОШИБКА: " & ex.Message & " Попробуйте запустить программу от имени Администратора", MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
        Finally

        End Try

    End Sub
End Module
