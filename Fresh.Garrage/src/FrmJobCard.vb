' Designer-side part of the job card form: it declares the form's controls plus a few private
' state fields, and disposes the component container. The grid columns fall into two groups, one
' for parts (model, group, number, name, quantity, rates, tax, amounts) and one for work (detail,
' description, charges, apply flag, discount, tax, total), with three outsource total boxes
' between them. Dispose is the only behavior here; no field is assigned or read.
Imports Fresh.Windows.Controls
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmJobCard
    Inherits Fresh.Windows.Controls.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on explicit disposal, not when disposing is False,
            ' and it stays Nothing if the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind directly to these controls' events.
    ''' </summary>
    Friend WithEvents CmbModel As Fresh.Windows.Controls.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents colModel As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPartGroup As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPartNo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colPartName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFinalRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxLedger As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColPartTaxRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPartTAXAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFinalAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPlaneAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TxtOutsourceTot As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtOutsourceTax As Fresh.Windows.Controls.ModiText
    Friend WithEvents TxtOutsourceNet As Fresh.Windows.Controls.ModiText
    ''' <summary>
    ''' The work grid's columns start here.
    ''' </summary>
    Friend WithEvents colWorkDetailID As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colWorkDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWorkCharges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colApply As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colWorkDiscount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTAXLedgerID As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colWorkTAXRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWorkTAXAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWorkTotalAmount As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The fields below are plain Private fields, so they raise no Handles-bound events.
    ''' </summary>
    Private UserRights As DataRow
    ''' <summary>
    ''' All six DataTable fields are declared in one statement and start as Nothing.
    ''' </summary>
    Private DtVeichaleList, DtShowPosition, DtShowAdvice, DtShowEmp, DtShowLabourCharge, DtShowOutSource As DataTable
    ''' <summary>
    ''' A Long field starts at 0 and a Char field starts at Chr(0) until assigned.
    ''' </summary>
    Private intStockTrnid As Long
    Private UserKey As Char

End Class
