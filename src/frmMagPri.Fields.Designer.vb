Partial Class frmMagPri
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents T23 As System.Windows.Forms.TextBox
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents T27 As System.Windows.Forms.TextBox
    Public WithEvents T26 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents T25 As System.Windows.Forms.TextBox
    Public WithEvents T24 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents lb3 As System.Windows.Forms.Label
    Public WithEvents lb11 As System.Windows.Forms.Label
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents lb12 As System.Windows.Forms.Label
    Public WithEvents LabelRK As System.Windows.Forms.Label
    Public WithEvents _lbl_11 As System.Windows.Forms.Label
    Public WithEvents lb8 As System.Windows.Forms.Label
    Public WithEvents T15 As System.Windows.Forms.TextBox
    Public WithEvents lb7 As System.Windows.Forms.Label
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents T14 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_10 As System.Windows.Forms.Label
    Public WithEvents T13 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents T12 As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents lb1 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents T11 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_4 As System.Windows.Forms.Label
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
End Class
