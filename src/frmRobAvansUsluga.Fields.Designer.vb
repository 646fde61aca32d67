Partial Class frmRobAvansUsluga
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents T23 As System.Windows.Forms.TextBox
    Public WithEvents T24 As System.Windows.Forms.TextBox
    Public WithEvents T25 As System.Windows.Forms.TextBox
    Public WithEvents T26 As System.Windows.Forms.TextBox
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents lb11 As System.Windows.Forms.Label
    Public WithEvents LabelRK As System.Windows.Forms.Label
    Public WithEvents lb12 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents lb9 As System.Windows.Forms.Label
    Public WithEvents lb10 As System.Windows.Forms.Label
    Public WithEvents lb7 As System.Windows.Forms.Label
    Public WithEvents lb8 As System.Windows.Forms.Label
    Public WithEvents lb15 As System.Windows.Forms.Label
    Public WithEvents lb3 As System.Windows.Forms.Label
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents T11 As System.Windows.Forms.TextBox
    Public WithEvents T12 As System.Windows.Forms.TextBox
    Public WithEvents T13 As System.Windows.Forms.TextBox
    Public WithEvents T14 As System.Windows.Forms.TextBox
End Class
