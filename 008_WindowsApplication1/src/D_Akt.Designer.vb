<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_Akt
    Inherits System.Windows.Forms.Form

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.сBoxDisk = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        Me.Controls.Add(Me.сBoxDisk)
        Me.Name = "D_Akt"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents сBoxDisk As System.Windows.Forms.ComboBox

End Class
