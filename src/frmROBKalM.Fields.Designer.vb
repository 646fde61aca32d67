Partial Class frmROBKalM
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents T23 As System.Windows.Forms.TextBox
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents T32 As System.Windows.Forms.TextBox
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents T31 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents T30 As System.Windows.Forms.TextBox
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T29 As System.Windows.Forms.TextBox
    Public WithEvents T20 As System.Windows.Forms.TextBox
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
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents lb3 As System.Windows.Forms.Label
    Public WithEvents lb11 As System.Windows.Forms.Label
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents lb12 As System.Windows.Forms.Label
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents LabelRK As System.Windows.Forms.Label
    Public WithEvents _lbl_11 As System.Windows.Forms.Label
    Public WithEvents lbl8 As System.Windows.Forms.Label
End Class
