Partial Public Class RGBSTEP
    Inherits System.Windows.Forms.Form

    'Neue Elemente
    Public bu_new As New System.Windows.Forms.Button
    Public r_new As New System.Windows.Forms.NumericUpDown
    Public g_new As New System.Windows.Forms.NumericUpDown
    Public b_new As New System.Windows.Forms.NumericUpDown
    Public h_new As New System.Windows.Forms.NumericUpDown
    Public ü_new As New System.Windows.Forms.NumericUpDown
    Private TOOLTIP As New System.Windows.Forms.ToolTip

End Class
