' Drives the job card's grids. Editing a parts line fills the columns that depend on the chosen
' part or tax ledger, then recalculates that row's tax and amounts. When a part cell starts
' editing, its drop-down is narrowed to the selected model, to the row's part group if one is set,
' and to parts not already used on other rows. Insert and remove buttons add or delete rows in the
' data tables bound to the outsource, labour, work-advice and employee grids. A vehicle-register
' query joins customer, model and make details for the vehicle list.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.Windows.Forms.DataGridView
Imports System.Drawing
Imports Fresh.Windows.Controls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Data.DataView
Imports C1.Win.C1Sizer
Imports fs = Fresh.Windows.Controls.ClsUtility
Imports System.Math
Partial Public Class FrmJobCard
    Inherits Fresh.Windows.Controls.Form

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Dim Conn As New ClsConnection
    ''' <summary>
    ''' Utility supplies the DBNull and Nothing replacement and the combo filling used by the grid
    ''' handlers below.
    ''' </summary>
    Dim Utility As New ClsUtility
    ''' <summary>
    ''' Option Strict Off lets each Byte convert to Enabled, so 0 disables a button and any nonzero
    ''' value enables it.
    ''' </summary>
    Private Sub BtnShow(ByVal BtSave As Byte, ByVal BtNew As Byte, ByVal BtDel As Byte, ByVal BtBrowse As Byte, ByVal BtExit As Byte)
        BtnSave.Enabled = BtSave
        BtnNew.Enabled = BtNew
        BtnDelete.Enabled = BtDel
        BtnBrowse.Enabled = BtBrowse
        BtnExit.Enabled = BtExit
    End Sub
    ''' <summary>
    ''' Rounds the tax rate, final rate and quantity to two places and writes them back, then
    ''' computes tax = rate × qty × taxRate / 100, plain amount = rate × qty and final = plain +
    ''' tax; for rate 100, qty 2 and tax 18 this gives 36, 200 and 236. It ends by refreshing the
    ''' part totals.
    ''' </summary>
    Private Sub MakeCalcution(ByVal RowIndex As Integer)
        ' Errors 5 (invalid procedure call) and 13 (type mismatch), such as from a non-numeric
        ' cell, resume at the next statement so the rest of the row still calculates; any other
        ' error is shown in a message box.
        On Error GoTo L0
        ' Single precision is used, so the two-place rounding is applied only when values are
        ' written to the grid.
        Dim TaxRate, Rate, Qty, PlaneRate, PartAmount, FinalAmount, TaxAmount As Single
        With DgSaleItem
            TaxRate = Math.Round(Utility.ReplaceDBNullTO(.Item(ColPartTaxRate.Index, RowIndex).Value, 0), 2)
            .Item(ColPartTaxRate.Index, RowIndex).Value = TaxRate
            Rate = Math.Round(Utility.ReplaceDBNullTO(.Item(colFinalRate.Index, RowIndex).Value, 0), 2)
            .Item(colFinalRate.Index, RowIndex).Value = Rate
            Qty = Math.Round(Utility.ReplaceDBNullTO(.Item(colQty.Name, RowIndex).Value, 0), 2)
            .Item(colQty.Index, RowIndex).Value = Qty
            ' The rate is read again from the same column after it was rounded, so PlaneRate
            ' equals Rate.
            PlaneRate = Utility.ReplaceDBNullTO(.Item(colFinalRate.Index, RowIndex).Value, 0)
            TaxAmount = PlaneRate * Qty * TaxRate / 100
            .Item(colPartTAXAmount.Index, RowIndex).Value = Math.Round(TaxAmount, 2)
            PartAmount = (PlaneRate * Qty)
            .Item(colPlaneAmount.Index, RowIndex).Value = Math.Round(PartAmount, 2)
            FinalAmount = (Rate * Qty) + TaxAmount
            .Item(colFinalAmount.Index, RowIndex).Value = Math.Round(FinalAmount, 2)
            ShowPartTotals()
        End With
        Exit Sub
L0:     If Err.Number = 5 Or Err.Number = 13 Then Resume Next
        MsgBox(Err.Description)
    End Sub

#Region "Dulicate Remove Function"
    ''' <summary>
    ''' Builds "Field NOT IN (a,b,...,0)" from the column's values on every row except the current
    ''' one, skipping empty cells; for other rows holding 5 and 9 it returns "PartID NOT IN
    ''' (5,9,0)". A column index of 0 means the current column, so column 0 itself cannot be chosen
    ''' explicitly, and the grid must have a current row.
    ''' </summary>
    Private Function RemoveDuplicate(ByVal sView As DataView, ByVal Grd As DataGridView, ByVal strFieldName As String, Optional ByVal intColId As Integer = 0) As String
        If intColId = 0 Then intColId = Grd.CurrentCell.ColumnIndex
        Dim StrTemp, strid As String
        Dim i As Integer
        strid = "("
        Try
            For i = 0 To Grd.Rows.Count - 1
                If Grd.CurrentRow.Index <> i And Not IsDBNull(Utility.ReplaceNothingTO(Grd.Item(intColId, i).Value, DBNull.Value)) Then
                    strid = strid & Grd.Item(intColId, i).Value.ToString & ","
                End If
            Next
            ' The trailing 0 closes the list after the last comma.
            strid &= "0)"
            ' The bare list "(0)" has length 3, so a longer list means at least one value was
            ' collected; otherwise an empty filter is returned.
            If strid.Length > 3 Then
                StrTemp = strFieldName & " NOT IN " & strid
                RemoveDuplicate = StrTemp
            Else
                RemoveDuplicate = ""
            End If
        Catch Ex As Exception
            Throw (Ex)
        End Try
    End Function
#End Region

#Region "Parts Grid Cell Begin & End Edit Event"
    Private Sub DgSaleItem_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgSaleItem.CellBeginEdit
        Dim Filter, StrFilter As String
        Dim dView As DataView
        Dim lngID As Long
        Filter = "" : StrFilter = ""
        ' The combo column's table is copied, so filtering this view leaves the column's own list
        ' untouched.
        dView = CType(colPartName.DataSource, DataTable).Copy.DefaultView
        If e.ColumnIndex = colPartName.Index Or e.ColumnIndex = colPartNo.Index Then
            lngID = CmbModel.SelectedValue
            ' The filter always starts with the model, so it is never empty when the other
            ' conditions are joined.
            Filter = "ModelID=" & lngID
            ' The part-group condition is added only when the row's part group cell holds a value.
            If Not Utility.ReplaceDBNullTO(DgSaleItem.Item(colPartGroup.Index, e.RowIndex).Value, Nothing) Is Nothing Then Filter &= IIf(Filter <> "", " AND ", "") & "PartGroupID=" & DgSaleItem.Item(1, e.RowIndex).Value
            ' Excludes parts already picked on other rows, so each part appears once on the card.
            StrFilter = RemoveDuplicate(CType(DgSaleItem.DataSource, DataTable).DefaultView, DgSaleItem, "PartID", colPartName.Index)
            ' AND is inserted only when both parts are non-empty, giving for example "ModelID=3
            ' AND PartID NOT IN (5,0)".
            dView.RowFilter = Filter & IIf(StrFilter.Trim <> "" And Filter.Trim <> "", " AND ", "") & StrFilter
            Utility.FillCombo(CType(DgSaleItem(e.ColumnIndex, e.RowIndex), DataGridViewComboBoxCell), dView)
        End If
    End Sub
    Private Sub DgSaleItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgSaleItem.CellEndEdit
        Dim dView As DataView
        Dim i, j, k As Integer
        Try
            With DgSaleItem
                .Item(e.ColumnIndex, e.RowIndex).ErrorText = ""
                Select Case e.ColumnIndex
                    Case colPartNo.Index
                        ' The view is sorted on PartID so Find looks up the cell's value as a
                        ' PartID; a match fills the part name, unit, last sale rate and part
                        ' number.
                        dView = CType(colPartNo.DataSource, DataTable).Copy.DefaultView
                        dView.Sort = "PartID"
                        ' Find returns -1 when no part matches, and then the row is left
                        ' unchanged.
                        i = dView.Find(DgSaleItem.Item(e.ColumnIndex, e.RowIndex).Value)
                        If i <> -1 Then
                            DgSaleItem.Item(colPartName.Index, e.RowIndex).Value = dView(i).Item("PartID")
                            DgSaleItem.Item(colUnit.Index, e.RowIndex).Value = dView(i).Item("ShortName")
                            DgSaleItem.Item(colRate.Index, e.RowIndex).Value = dView(i).Item("LastSaleRate")
                            DgSaleItem.Item(colPartNo.Index, e.RowIndex).Value = dView(i).Item("PartNo")
                        Else
                        End If
                        dView.Sort = ""
                    Case colPartName.Index
                        dView = CType(colPartName.DataSource, DataTable).Copy.DefaultView
                        dView.Sort = "PartID"
                        k = dView.Find(DgSaleItem.Item(e.ColumnIndex, e.RowIndex).Value)
                        If k <> -1 Then
                            DgSaleItem.Item(colPartNo.Index, e.RowIndex).Value = dView(k).Item("PartNo")
                            DgSaleItem.Item(colUnit.Index, e.RowIndex).Value = dView(k).Item("ShortName")
                            DgSaleItem.Item(colRate.Index, e.RowIndex).Value = dView(k).Item("LastSaleRate")
                        End If
                        dView.Sort = ""
                    Case colTaxLedger.Index
                        ' Choosing a tax ledger copies its tax rate into the row and recalculates
                        ' it.
                        dView = CType(colTaxLedger.DataSource, DataTable).Copy.DefaultView
                        dView.Sort = "LedgerID"
                        j = dView.Find(DgSaleItem.Item(e.ColumnIndex, e.RowIndex).Value)
                        If j <> -1 Then
                            DgSaleItem.Item(ColPartTaxRate.Index, e.RowIndex).Value = dView(j).Item("TaxRate")
                            MakeCalcution(e.RowIndex)
                        End If
                        dView.Sort = ""
                    ' Any change to rate, tax rate or quantity recalculates that row's amounts.
                    Case colFinalRate.Index, ColPartTaxRate.Index, colQty.Index
                        MakeCalcution(e.RowIndex)

                End Select
            End With
            ' When the edit was ended with Enter, focus advances to the next column.
            If UserKey = ChrW(Keys.Enter) Then
                ColIncrement()
            End If
            ' The key is cleared so a later edit does not reuse it.
            UserKey = Nothing
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
#End Region

#Region "Out Source Grid Controls"
    Private Sub BtnInsert_OutSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInsert_OutSource.Click
        ' New outsource rows start with rate, amount and their tax fields at zero rather than
        ' DBNull; focus then moves to the first cell of the last grid row.
        Dim dt As DataTable = DgOutSource.DataSource
        Dim dw As DataRow
        dw = dt.NewRow
        dw("OutSourRate") = 0
        dw("OutSourAmount") = 0
        dw("OutSourTaxRate") = 0
        dw("OutSourTaxAmount") = 0
        dt.Rows.Add(dw)
        With DgOutSource
            .Focus()
            .CurrentCell = .Item(0, .Rows.Count - 1)
        End With
    End Sub
    Private Sub BtnRemove_Outsource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove_Outsource.Click
        ' Row.Delete removes a row that was only added and marks a loaded row as Deleted, so it
        ' drops out of the grid either way.
        If Not DgOutSource.CurrentRow Is Nothing Then DirectCast(DgOutSource.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
    End Sub
#End Region

#Region "Lebour Charge Gred Controls"
    Private Sub BtnInsert_LebChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInsert_LebChar.Click
        Dim dw As DataRow
        ' Labour rows start with charge, discount, tax and total at zero.
        dw = CType(DgLabourCharge.DataSource, DataTable).NewRow
        dw("WorkCharges") = 0
        dw("WorkDiscount") = 0
        dw("TAXRate") = 0
        dw("TAXAmount") = 0
        dw("WorkTotalAmount") = 0
        CType(DgLabourCharge.DataSource, DataTable).Rows.Add(dw)
        With DgLabourCharge
            .Focus()
            .CurrentCell = .Item(0, .Rows.Count - 1)
        End With
    End Sub
    Private Sub BtnRemove_LebChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove_LebChar.Click
        If Not DgLabourCharge.CurrentRow Is Nothing Then DirectCast(DgLabourCharge.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
    End Sub

#End Region

#Region "Work Detail"
    Private Sub btnInsert_workDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert_workDet.Click
        Dim dw As DataRow
        ' Work-advice rows start with an estimated amount of zero.
        dw = CType(DgWorkAdvice.DataSource, DataTable).NewRow
        dw("EstAmount") = 0
        CType(DgWorkAdvice.DataSource, DataTable).Rows.Add(dw)
    End Sub
    Private Sub BtnRemove_workDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove_workDet.Click
        If Not DgWorkAdvice.CurrentRow Is Nothing Then DirectCast(DgWorkAdvice.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
    End Sub
#End Region

#Region "Employee Detail Grid"
    Private Sub BtnInsert_Emp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInsert_Emp.Click
        Dim dw As DataRow
        ' Any failure while adding the row is ignored, and then no row is added.
        Try
            dw = CType(DgEmployee.DataSource, DataTable).NewRow
            CType(DgEmployee.DataSource, DataTable).Rows.Add(dw)
        Catch
        End Try
    End Sub
    Private Sub BtnRemove_Emp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove_Emp.Click
        If Not DgEmployee.CurrentRow Is Nothing Then DirectCast(DgEmployee.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
    End Sub
#End Region
    ''' <summary>
    ''' Queries each registered vehicle joined to its customer ledger, model and make; dates use
    ''' style 103 (dd/mm/yyyy), and the PUC column reads "from TO to". The SQL, DtVeichaleList and
    ''' the name VeichaleDetail are passed to ClsConnection.ReturnTable.
    ''' </summary>
    Private Sub ShowVehicleReg()
        Dim StrSQL As String
        StrSQL = "SELECT VeichaleID,VehicleRegister.ModelID,RegNo AS [Registation No],VehicleRegister.LedgerID,LedgerName AS [Custmer Name],MakeName+' '+ModelName AS [Model], CONVERT(Nvarchar(10),RegistationDate,103) AS [Registation Date], " _
            & " EngineNo AS [Engine No], ChassisNo AS [Chassis No], CONVERT(Nvarchar(10),PudchaseDate,103) AS [Pudchase Date], FitnessCertNo AS [Fitness Cert No], CONVERT(Nvarchar(10),PucVailedFrom,103)+' TO '+ CONVERT(Nvarchar(10),PucVailedTo,103)AS [PUC Vailed], BodyType AS [Type Of Body], Class, FuleUse AS [Fule Use], InsuranceNo AS [Insurance No.], InsuranceCompany AS [Insurance Company]" _
            & " FROM VehicleRegister" _
            & " INNER JOIN Ledger ON VehicleRegister.LedgerID= Ledger.LedgerID" _
            & " INNER JOIN Model ON VehicleRegister.ModelID = Model.ModelID" _
            & " INNER JOIN Make ON Model.MakeID = Make.MakeID"
        Call ClsConnection.ReturnTable(StrSQL, DtVeichaleList, "VeichaleDetail")
    End Sub
End Class
