''' <summary>
''' The typed data set that rptRobAtest is bound to: its own table comes first, so the "Items" table
''' that frmRobAtest adds is Tables(1).
''' </summary>
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet1"
        Me.Tables.Add("DataTable1")
    End Sub
End Class
