Partial Public Class rptRobRealProdajeZbirno
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "rptRobRealProdajeZbirno.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            Return "Brarimex.rptRobRealProdajeZbirno.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
