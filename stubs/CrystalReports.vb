' STAND-IN for Crystal Reports (CrystalDecisions.* assemblies), a Windows-only report renderer that
' can't be had here. Only the types and members the program calls. A report keeps what the code hands
' it (connection, selection formula, parameters, sort fields, data source); the viewer shows the
' report's name and that input as plain text, with the rows of its data source in a grid. No report
' layout is rendered.
Imports System.ComponentModel
Imports System.Text

Namespace Global.CrystalDecisions.Shared

    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

    Public Interface IConnectionInfo
        Sub SetConnection(ByVal server As String, ByVal database As String, ByVal useIntegratedSecurity As Boolean)
    End Interface

    Public Class ConnectionInfo
        Implements IConnectionInfo
        Public ServerName As String = ""
        Public DatabaseName As String = ""
        Public IntegratedSecurity As Boolean
        Public Sub SetConnection(ByVal server As String, ByVal database As String, ByVal useIntegratedSecurity As Boolean) Implements IConnectionInfo.SetConnection
            ServerName = server
            DatabaseName = database
            IntegratedSecurity = useIntegratedSecurity
        End Sub
    End Class

    Public Class DataSourceConnections
        Private ReadOnly lista As New List(Of IConnectionInfo)
        Default Public ReadOnly Property Item(ByVal index As Integer) As IConnectionInfo
            Get
                While lista.Count <= index
                    lista.Add(New ConnectionInfo)
                End While
                Return lista(index)
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return lista.Count
            End Get
        End Property
    End Class

    Public MustInherit Class ParameterValue
        Public MustOverride ReadOnly Property IsRange() As Boolean
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue
        Public Value As Object
        Public Overrides ReadOnly Property IsRange() As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterValue)
    End Class

    Public Enum SortDirection
        DescendingOrder = 0
        AscendingOrder = 1
    End Enum

    Public Enum SortFieldType
        GroupSortField = 0
        RecordSortField = 1
    End Enum

    ''' <summary>
    ''' Empty in this stub; the library's ExportOptions carries the export format and destination
    ''' settings.
    ''' </summary>
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class Section
        Public ReadOnly Index As Integer
        Public Sub New(ByVal index As Integer)
            Me.Index = index
        End Sub
    End Class

    Public Class Sections
        Private ReadOnly lista As New List(Of Section)
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While lista.Count <= index
                    lista.Add(New Section(lista.Count))
                End While
                Return lista(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Sections As New Sections
    End Class

    Public Class FieldDefinition
        Public Name As String = ""
        Public TableName As String = ""
    End Class

    Public Class DatabaseFieldDefinition
        Inherits FieldDefinition
    End Class

    Public Class Table
        Public ReadOnly Name As String
        Private ReadOnly polja As New Dictionary(Of String, DatabaseFieldDefinition)(StringComparer.OrdinalIgnoreCase)
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Fields(ByVal name As String) As DatabaseFieldDefinition
            Get
                If Not polja.ContainsKey(name) Then polja(name) = New DatabaseFieldDefinition With {.Name = name, .TableName = Me.Name}
                Return polja(name)
            End Get
        End Property
    End Class

    Public Class Tables
        Private ReadOnly tabele As New Dictionary(Of String, Table)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(ByVal name As String) As Table
            Get
                If Not tabele.ContainsKey(name) Then tabele(name) = New Table(name)
                Return tabele(name)
            End Get
        End Property
    End Class

    Public Class Database
        Public ReadOnly Tables As New Tables
    End Class

    Public Class SortField
        Public Field As FieldDefinition
        Public SortDirection As CrystalDecisions.Shared.SortDirection = CrystalDecisions.Shared.SortDirection.AscendingOrder
        Private ReadOnly tip As CrystalDecisions.Shared.SortFieldType
        Public Sub New(ByVal tip As CrystalDecisions.Shared.SortFieldType)
            Me.tip = tip
        End Sub
        Public ReadOnly Property SortType() As CrystalDecisions.Shared.SortFieldType
            Get
                Return tip
            End Get
        End Property
    End Class

    ''' <summary>The report's sorts; one not yet named is a record sort on no field.</summary>
    Public Class SortFields
        Private ReadOnly lista As New List(Of SortField)
        Default Public ReadOnly Property Item(ByVal index As Integer) As SortField
            Get
                While lista.Count <= index
                    lista.Add(New SortField(CrystalDecisions.Shared.SortFieldType.RecordSortField))
                End While
                Return lista(index)
            End Get
        End Property
        Public ReadOnly Property All() As IList(Of SortField)
            Get
                Return lista
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField
        Private ReadOnly ime As String
        Public ReadOnly DefaultValues As New CrystalDecisions.Shared.ParameterValues
        Public CurrentValues As New CrystalDecisions.Shared.ParameterValues
        Public Sub New(ByVal name As String)
            ime = name
        End Sub
        Public ReadOnly Property Name() As String Implements CrystalDecisions.Shared.IParameterField.Name
            Get
                Return ime
            End Get
        End Property
        Public Sub ApplyCurrentValues(ByVal values As CrystalDecisions.Shared.ParameterValues)
            CurrentValues = values
        End Sub
    End Class

    ''' <summary>Parameter fields, by position or name; a name is defined by its first use.</summary>
    Public Class ParameterFieldDefinitions
        Private ReadOnly lista As New List(Of ParameterFieldDefinition)
        Default Public ReadOnly Property Item(ByVal name As String) As ParameterFieldDefinition
            Get
                For Each p As ParameterFieldDefinition In lista
                    If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Dim novi As New ParameterFieldDefinition(name)
                lista.Add(novi)
                Return novi
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return lista(index)
            End Get
        End Property
        Public ReadOnly Property All() As IList(Of ParameterFieldDefinition)
            Get
                Return lista
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly ParameterFields As New ParameterFieldDefinitions
        Public ReadOnly SortFields As New SortFields
    End Class

    Public Class ReportDocument
        Inherits Component
        Public ReadOnly DataSourceConnections As New CrystalDecisions.Shared.DataSourceConnections
        Public ReadOnly DataDefinition As New DataDefinition
        Public ReadOnly ReportDefinition As New ReportDefinition
        Public ReadOnly Database As New Database
        ''' <summary>
        ''' Only stored and listed as text in this stub, and the grid shows every row of the data
        ''' source. In Crystal Reports this formula filters the records the report prints.
        ''' </summary>
        Public RecordSelectionFormula As String = ""
        Private izvor As Object

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            Dim vrednosti As CrystalDecisions.Shared.ParameterValues = TryCast(value, CrystalDecisions.Shared.ParameterValues)
            If vrednosti Is Nothing Then
                vrednosti = New CrystalDecisions.Shared.ParameterValues
                vrednosti.Add(New CrystalDecisions.Shared.ParameterDiscreteValue With {.Value = value})
            End If
            DataDefinition.ParameterFields(name).ApplyCurrentValues(vrednosti)
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            izvor = dataTable
        End Sub

        ''' <summary>Unloads the report: it lets go of the rows handed to it.</summary>
        Public Sub Close()
            izvor = Nothing
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            izvor = dataSet
        End Sub

        ''' <summary>The rows handed to the report: a DataTable, or the first table of a DataSet.</summary>
        Public ReadOnly Property DataSourceTable() As DataTable
            Get
                If TypeOf izvor Is DataSet Then
                    Dim ds As DataSet = CType(izvor, DataSet)
                    If ds.Tables.Count > 0 Then Return ds.Tables(0)
                    Return Nothing
                End If
                Return TryCast(izvor, DataTable)
            End Get
        End Property

        Public Overridable ReadOnly Property ReportName() As String
            Get
                Return Me.GetType().Name
            End Get
        End Property

        ''' <summary>The report and all that was handed to it, as plain text.</summary>
        Public Function Describe(ByVal viewerSelection As String) As String
            Dim sb As New StringBuilder
            sb.AppendLine("Report: " & ReportName)
            Dim veza As CrystalDecisions.Shared.ConnectionInfo = TryCast(DataSourceConnections(0), CrystalDecisions.Shared.ConnectionInfo)
            If veza IsNot Nothing AndAlso veza.DatabaseName <> "" Then sb.AppendLine("Database: " & veza.DatabaseName)
            If RecordSelectionFormula <> "" Then sb.AppendLine("Selection: " & RecordSelectionFormula)
            If viewerSelection <> "" Then sb.AppendLine("Viewer selection: " & viewerSelection)
            For Each p As ParameterFieldDefinition In DataDefinition.ParameterFields.All
                Dim tekst As New List(Of String)
                For Each v As CrystalDecisions.Shared.ParameterValue In p.CurrentValues
                    Dim d As CrystalDecisions.Shared.ParameterDiscreteValue = TryCast(v, CrystalDecisions.Shared.ParameterDiscreteValue)
                    If d IsNot Nothing Then tekst.Add(Convert.ToString(d.Value))
                Next
                sb.AppendLine("Parameter " & p.Name & " = " & String.Join(", ", tekst))
            Next
            For Each s As SortField In DataDefinition.SortFields.All
                If s.Field IsNot Nothing Then sb.AppendLine("Sort: " & s.Field.TableName & "." & s.Field.Name & " " & s.SortDirection.ToString())
            Next
            Dim t As DataTable = DataSourceTable
            If t IsNot Nothing Then sb.AppendLine("Rows: " & t.Rows.Count)
            Return sb.ToString()
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName() As String
            Get
                Return Me.GetType().Name & ".rpt"
            End Get
            Set(ByVal value As String)
            End Set
        End Property
        Public Overridable Property NewGenerator() As Boolean
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property
        Public Overridable Property FullResourceName() As String
            Get
                Return Me.GetType().FullName & ".rpt"
            End Get
            Set(ByVal value As String)
            End Set
        End Property
        Public Overrides ReadOnly Property ReportName() As String
            Get
                Return ResourceName
            End Get
        End Property
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    ''' <summary>Shows the report handed to it as plain text, and its data source's rows in a grid.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl
        Public ReadOnly Tekst As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Top, .Height = 120, .ScrollBars = ScrollBars.Vertical}
        Public ReadOnly Tabela As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True}
        ''' <summary>
        ''' Stored but never read in this stub, unlike the library viewer, where it shows or hides
        ''' the group tree.
        ''' </summary>
        Public DisplayGroupTree As Boolean
        Public ActiveViewIndex As Integer
        ''' <summary>
        ''' Never read in this stub; in the library viewer it filters the records shown at view
        ''' time.
        ''' </summary>
        Public ViewTimeSelectionFormula As String = ""
        Private izbor As String = ""
        Private izvor As Object

        Public Sub New()
            Controls.Add(Tabela)
            Controls.Add(Tekst)
        End Sub

        Public Property SelectionFormula() As String
            Get
                Return izbor
            End Get
            Set(ByVal value As String)
                ' Setting this only redisplays the text, which lists the formula; rows in the grid
                ' are not filtered, unlike the library viewer.
                izbor = value
                Prikazi()
            End Set
        End Property

        Public Property ReportSource() As Object
            Get
                Return izvor
            End Get
            Set(ByVal value As Object)
                ' A cached report is turned into a report at once, and the cache settings are not
                ' used in this stub.
                If TypeOf value Is CrystalDecisions.ReportSource.ICachedReport Then
                    value = CType(value, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
                End If
                izvor = value
                Prikazi()
            End Set
        End Property

        ''' <summary>The report the viewer shows, or Nothing.</summary>
        Public ReadOnly Property Report() As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Get
                Return TryCast(izvor, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            End Get
        End Property

        Public Overrides Sub Refresh()
            Prikazi()
            MyBase.Refresh()
        End Sub

        Private Sub Prikazi()
            If Report Is Nothing Then
                Tekst.Text = If(izvor Is Nothing, "", Convert.ToString(izvor))
                Tabela.DataSource = Nothing
                Return
            End If
            Tekst.Text = Report.Describe(izbor).Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)
            Tabela.DataSource = Report.DataSourceTable
        End Sub
    End Class

End Namespace
