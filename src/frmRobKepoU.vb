Option Strict Off
Option Explicit On
Partial Public Class frmRobKepoU
    Inherits System.Windows.Forms.Form
End Class
