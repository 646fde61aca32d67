Partial Class frmRobFak
    Inherits System.Windows.Forms.Form

    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lb4 As System.Windows.Forms.Label
    Public WithEvents lb2 As System.Windows.Forms.Label
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_4 As System.Windows.Forms.Label
    Public WithEvents lb1 As System.Windows.Forms.Label
    Public WithEvents _lbl_10 As System.Windows.Forms.Label
    Public WithEvents _lbl_11 As System.Windows.Forms.Label
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents T11 As System.Windows.Forms.TextBox
    Public WithEvents T12 As System.Windows.Forms.TextBox
    Public WithEvents T13 As System.Windows.Forms.TextBox
    Public WithEvents T14 As System.Windows.Forms.TextBox
    Public WithEvents T15 As System.Windows.Forms.TextBox
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lb6 As System.Windows.Forms.Label
    Public WithEvents _lbl_12 As System.Windows.Forms.Label
    Public WithEvents lb5 As System.Windows.Forms.Label
    Public WithEvents lb14 As System.Windows.Forms.Label
    Public WithEvents _lbl_15 As System.Windows.Forms.Label
End Class
