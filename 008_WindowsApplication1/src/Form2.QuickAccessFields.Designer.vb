Partial Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewImageColumn30 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn31 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents TrBarPanel As System.Windows.Forms.Panel
    Friend WithEvents TrBarT As System.Windows.Forms.Label
    Friend WithEvents TrBarLine As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents rbtnEd As System.Windows.Forms.RadioButton
    Friend WithEvents TSTBox_NormaHour As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents BtnEXIT As System.Windows.Forms.Button
    Friend WithEvents LbtnCloseDTP As System.Windows.Forms.Label
    Friend WithEvents Label_kakoyTP As System.Windows.Forms.Label
    Friend WithEvents Label_Zagruz As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents LabCOD As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents cbtnboxAUTOSM As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuBtnSMENA As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMI_SM_ONE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_SM_ALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_OG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelBDostup As System.Windows.Forms.Panel
    Friend WithEvents cbtnSAVEasd As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnDOd As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnDO2d As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnRed As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnRe2d As System.Windows.Forms.CheckBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents cbtnEDITd As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnPRINTd As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnSAVEd As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnOPENd As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnNEWd As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idtp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column85 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbtnAq As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnFc As System.Windows.Forms.RadioButton

    Public Property ValueIsIcon As Boolean

End Class
