Partial Class frmGkSablon
    Inherits System.Windows.Forms.Form

    Friend WithEvents T28 As System.Windows.Forms.TextBox
    Friend WithEvents T29 As System.Windows.Forms.TextBox
    Friend WithEvents T30 As System.Windows.Forms.TextBox
    Friend WithEvents T31 As System.Windows.Forms.TextBox
    Friend WithEvents T32 As System.Windows.Forms.TextBox
    Friend WithEvents T33 As System.Windows.Forms.TextBox
    Friend WithEvents T34 As System.Windows.Forms.TextBox
    Friend WithEvents T35 As System.Windows.Forms.TextBox
    Friend WithEvents T36 As System.Windows.Forms.TextBox
    Friend WithEvents T37 As System.Windows.Forms.TextBox
    Friend WithEvents T38 As System.Windows.Forms.TextBox
    Friend WithEvents T39 As System.Windows.Forms.TextBox
    Friend WithEvents T40 As System.Windows.Forms.TextBox
    Friend WithEvents T41 As System.Windows.Forms.TextBox
    Friend WithEvents T42 As System.Windows.Forms.TextBox
    Friend WithEvents T43 As System.Windows.Forms.TextBox
    Friend WithEvents T44 As System.Windows.Forms.TextBox
    Friend WithEvents T45 As System.Windows.Forms.TextBox
    Friend WithEvents T46 As System.Windows.Forms.TextBox
    Friend WithEvents T47 As System.Windows.Forms.TextBox
    Friend WithEvents T48 As System.Windows.Forms.TextBox
    Friend WithEvents T49 As System.Windows.Forms.TextBox
    Friend WithEvents T50 As System.Windows.Forms.TextBox
    Friend WithEvents T51 As System.Windows.Forms.TextBox
    Friend WithEvents T52 As System.Windows.Forms.TextBox
    Friend WithEvents T53 As System.Windows.Forms.TextBox
    Friend WithEvents T54 As System.Windows.Forms.TextBox
    Friend WithEvents T55 As System.Windows.Forms.TextBox
    Friend WithEvents T56 As System.Windows.Forms.TextBox
    Friend WithEvents T57 As System.Windows.Forms.TextBox
    Friend WithEvents T58 As System.Windows.Forms.TextBox
    Friend WithEvents T59 As System.Windows.Forms.TextBox
    Friend WithEvents T60 As System.Windows.Forms.TextBox

End Class
