' Stand-in for the report renderer's ReportDocument, which is not rebuilt here. It keeps the data
' handed to it and the formula fields' text, so that CrystalReportViewer can show them.
Namespace CrystalReports.Engine
    Public Class ReportDocument
        Public ReadOnly Property DataSourceConnections As New List(Of Object)
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property DataSource As New DataSet

        Public Sub SetDataSource(ByVal ds As DataSet)
            DataSource.Tables.Clear()
            For Each dt As DataTable In ds.Tables
                DataSource.Tables.Add(dt.Copy())
            Next
        End Sub

        Public Sub SetDataSource(ByVal dt As DataTable)
            DataSource.Tables.Clear()
            DataSource.Tables.Add(dt.Copy())
        End Sub
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    Public Class FormulaFieldDefinitions
        Inherits List(Of FormulaFieldDefinition)

        ''' <summary>A field the report has not named yet is added on first use.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As FormulaFieldDefinition
            Get
                Dim field As FormulaFieldDefinition = Find(Function(f) String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
                If field Is Nothing Then
                    field = New FormulaFieldDefinition(name)
                    Add(field)
                End If
                Return field
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Public ReadOnly Property Name As String
        Public Property Text As String = ""

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class
End Namespace
