Imports System.Reflection

' Test harness: answers the message boxes and modal dialogs that the program's own code opens, so
' that no run waits for a person. A WinForms timer of the test thread keeps ticking inside every
' modal loop: each tick closes an open message box with Answer (its text goes to Shown) and hands
' any other modal form to OnDialog, which acts on it and closes it.
Public Module Behind
    Public Answer As DialogResult = DialogResult.OK
    Public ReadOnly Shown As New List(Of String)
    Public OnDialog As Action(Of Form)
    Private ticker As Timer

    Public Sub Watch()
        If ticker IsNot Nothing Then Exit Sub
        ticker = New Timer() With {.Interval = 150}
        AddHandler ticker.Tick, AddressOf Tick
        ticker.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Shown.Add(f.Text & ": " & CStr(If(fi Is Nothing, "", fi.GetValue(f))))
                f.DialogResult = Answer
                f.Close()
            ElseIf OnDialog IsNot Nothing Then
                Dim act = OnDialog
                OnDialog = Nothing
                act(f)
                If f.Visible Then f.Close()
            Else
                Shown.Add("dialog: " & f.GetType().Name)
                f.DialogResult = DialogResult.Cancel
                f.Close()
            End If
        Next
    End Sub
End Module
