<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_TPYear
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
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.CboxY = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.CboxY)
        Me.Name = "D_TPYear"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CboxY As System.Windows.Forms.ComboBox

End Class
