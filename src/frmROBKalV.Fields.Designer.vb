Partial Class frmROBKalV
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Public WithEvents Line1 As Label
    Public WithEvents T23 As TextBox
    Public WithEvents T22 As TextBox
    Public WithEvents T32 As TextBox
    Public WithEvents T9 As TextBox
    Public WithEvents T31 As TextBox
    Public WithEvents T21 As TextBox
    Public WithEvents T30 As TextBox
    Public WithEvents T1 As TextBox
    Public WithEvents T29 As TextBox
    Public WithEvents T20 As TextBox
    Public WithEvents T28 As System.Windows.Forms.TextBox
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents T27 As System.Windows.Forms.TextBox
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents T26 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents T25 As System.Windows.Forms.TextBox
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents T24 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents T17 As TextBox
    Public WithEvents lb3 As Label
    Public WithEvents lb11 As System.Windows.Forms.Label
    Public WithEvents T2 As TextBox
    Public WithEvents lb12 As Label
    Public WithEvents T16 As TextBox
    Public WithEvents LabelRK As Label
End Class
