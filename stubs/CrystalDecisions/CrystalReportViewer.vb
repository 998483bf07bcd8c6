' Stand-in for the report renderer's viewer control, which is not rebuilt here. It shows a
' report's formula fields and each of its data tables in plain grids.
Imports CrystalDecisions.CrystalReports.Engine

Namespace Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly Fields As New DataGridView With {.Dock = DockStyle.Top, .Height = 120, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private ReadOnly Tables As New TabControl With {.Dock = DockStyle.Fill}
        Private Report As ReportDocument

        Public Sub New()
            Controls.Add(Tables)
            Controls.Add(Fields)
        End Sub

        Public Property ReportSource As Object
            Get
                Return Report
            End Get
            Set(ByVal value As Object)
                ' The real viewer renders report pages and also takes a report file path; this
                ' stub needs a ReportDocument and only lists fields and tables in grids.
                Report = CType(value, ReportDocument)
                Dim FieldTable As New DataTable("FormulaFields")
                FieldTable.Columns.Add("Name")
                FieldTable.Columns.Add("Text")
                For Each field As FormulaFieldDefinition In Report.DataDefinition.FormulaFields
                    FieldTable.Rows.Add(field.Name, field.Text)
                Next
                Fields.DataSource = FieldTable
                Tables.TabPages.Clear()
                For Each dt As DataTable In Report.DataSource.Tables
                    Dim Page As New TabPage(dt.TableName)
                    Page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = dt})
                    Tables.TabPages.Add(Page)
                Next
            End Set
        End Property
    End Class
End Namespace
