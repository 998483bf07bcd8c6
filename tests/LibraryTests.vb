Imports System.Data.SqlClient
Imports Fresh.Windows.Controls

Public Class ModiTextTests
    <Fact>
    Public Sub NumericTakesDigitsAndOnePointUpToItsPrecision()
        Dim Box As New ModiText With {.DataType = ModiText.EnumDataType.Numeric, .Precesion = 2}
        ' From 1a2.-3.45, the letter, the minus and the second point are refused, and the final 5
        ' would pass two decimals, leaving 12.34.
        Assert.Equal("12.34", Typed(Box, "1a2.-3.45"))
    End Sub

    <Fact>
    Public Sub MaxLengthAndSpaceAllowedRefuseKeys()
        Dim Box As New ModiText With {.DataType = ModiText.EnumDataType.Charater, .MaxLength = 4, .SpaceAllowed = False}
        ' Spaces are refused, and the e would be a fifth character over MaxLength 4, so abcd
        ' remains.
        Assert.Equal("abcd", Typed(Box, "a b cde"))
        Box.DataType = ModiText.EnumDataType.AlphaNumeric
        Box.Text = ""
        ' MaxLength 0 lifts the limit, and as AlphaNumeric the box takes spaces even though
        ' SpaceAllowed is still False.
        Box.MaxLength = 0
        Assert.Equal("a b", Typed(Box, "a b"))
    End Sub
End Class

Public Class ClsUtilityTests
    ''' <summary>
    ''' Puts both controls in one container, because the ClsUtility methods walk a parent control's
    ''' children.
    ''' </summary>
    Private Function Panel(ByVal Name As ModiText, ByVal Kind As Fresh.Windows.Controls.CheckBox) As Panel
        Dim Pnl As New Panel
        Pnl.Controls.Add(Name)
        Pnl.Controls.Add(Kind)
        Return Pnl
    End Function

    <Fact>
    Public Sub IsVaildateMarksAnEmptyCompulsoryField()
        Dim Name As New ModiText With {.IsCompulsory = True}
        Dim Errors As New ErrorProvider
        Dim Pnl As Panel = Panel(Name, New Fresh.Windows.Controls.CheckBox)
        Assert.False(New ClsUtility().IsVaildate(Pnl, Errors))
        ' IsVaildate sets this exact message, spelling included, and once the field is filled it
        ' clears the error to an empty string.
        Assert.Equal("Compelsory", Errors.GetError(Name))
        Name.Text = "Filled"
        Assert.True(New ClsUtility().IsVaildate(Pnl, Errors))
        Assert.Equal("", Errors.GetError(Name))
    End Sub

    <Fact>
    Public Sub GetDataAndDisplayDataGoByDataField()
        Dim Name As New ModiText With {.DataField = "PartName", .ValueField = "PartID"}
        Dim Kind As New Fresh.Windows.Controls.CheckBox With {.DataField = "IsLeft"}
        Dim Pnl As Panel = Panel(Name, Kind)
        Dim Dt As New DataTable
        Dt.Columns.Add("PartID", GetType(Integer))
        Dt.Columns.Add("PartName")
        Dt.Columns.Add("IsLeft", GetType(Boolean))
        Dt.Rows.Add(7, "Brake pad", True)
        Dim Utility As New ClsUtility
        ' DisplayData fills each control from the column named by its DataField, and also fills
        ' ValueText from the ValueField column.
        Utility.DisplayData(Pnl, Dt)
        Assert.Equal("Brake pad", Name.Text)
        Assert.Equal(7, Name.ValueText)
        Assert.True(Kind.Checked)

        ' Whitespace-only text must reach its parameter as DBNull, while the ValueField value 7
        ' still fills @PartID.
        Name.Text = "  "
        Dim Cmd As New SqlCommand
        Cmd.Parameters.Add("@PartID", SqlDbType.Int)
        Cmd.Parameters.Add("@PartName", SqlDbType.NVarChar, 100)
        Cmd.Parameters.Add("@IsLeft", SqlDbType.Bit)
        ' GetData matches parameters by the control's field name with an @ prefix.
        Utility.GetData(Pnl, Cmd)
        Assert.Equal(DBNull.Value, Cmd.Parameters("@PartName").Value)
        Assert.Equal(7, Cmd.Parameters("@PartID").Value)
        Assert.Equal(True, Cmd.Parameters("@IsLeft").Value)

        ' ClearControls must empty the text, set ValueText back to Nothing and uncheck the box.
        Utility.ClearControls(Pnl)
        Assert.Equal("", Name.Text)
        Assert.Null(Name.ValueText)
        Assert.False(Kind.Checked)
    End Sub
End Class

Public Class FrmCommanTests
    ''' <summary>
    ''' Each override appends its name to Calls, so the test can check which handlers ran and in
    ''' what order.
    ''' </summary>
    Private Class RecordForm
        Inherits Fresh.Windows.Forms.FrmComman
        Public Calls As String = ""
        Public Overrides Sub AddNew()
            Calls &= "New "
        End Sub
        Public Overrides Sub SaveRecord()
            Calls &= "Save "
        End Sub
        Public Overrides Sub DeleteRecord()
            Calls &= "Delete "
        End Sub
    End Class

    <Fact>
    Public Sub ToolbarCallsTheSubclassRecordHandlers()
        Using Frm As New RecordForm
            ' Each toolbar button must reach the matching override, in the order clicked, giving
            ' New Save Delete.
            Frm.ClickButton(Fresh.Windows.Forms.FrmComman.TButton.New)
            Frm.ClickButton(Fresh.Windows.Forms.FrmComman.TButton.Save)
            Frm.ClickButton(Fresh.Windows.Forms.FrmComman.TButton.Delete)
            Assert.Equal("New Save Delete ", Frm.Calls)
        End Using
    End Sub
End Class
