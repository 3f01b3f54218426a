Imports System.Data
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Ultragrid_DataFilter
Imports Xunit

' Drives Form1 as the program shows it, typing into its grid as a user would.
Public Class Form1Tests

    Private ReadOnly form As New Form1()
    Private ReadOnly grid As UltraGrid = CType(form.Controls("ugExample"), UltraGrid)
    Private ReadOnly rows As New List(Of UltraGridRow)

    Private Sub Show()
        ' The handler is added before Show so that the first binding's InitializeRow calls fill
        ' rows. The Contains check is needed because InitializeRow fires again for a row each time
        ' its DataRow changes.
        AddHandler grid.InitializeRow, Sub(sender, e) If Not rows.Contains(e.Row) Then rows.Add(e.Row)
        form.Show()
        Application.DoEvents()
    End Sub

    Private ReadOnly Property Test As DataSet1.TestDataTable
        Get
            Return CType(grid.DataSource, DataSet1.TestDataTable)
        End Get
    End Property

    Private Sub TypeTotal(ByVal row As Integer, ByVal text As String)
        ' Column 3 is "Total Editable", the fourth header checked in the first test.
        grid.CurrentCell = grid(3, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ' EndEdit ends the edit and sends the typed text through the column's editor into the row.
        grid.EndEdit()
    End Sub

    <Fact>
    Public Sub Start_ShowsTheSampleRowsWithTotalEditableAfterDailyRate()
        Show()
        Assert.Equal("DataFilter Sample", form.Text)
        Assert.Equal({"Name", "Days", "DailyRate", "Total Editable", "Total", "Type"},
                     grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
        Assert.Equal(DataGridViewContentAlignment.MiddleRight, grid.Columns(3).DefaultCellStyle.Alignment)
        Assert.Equal({2500D, 200D, 8000D, 10000D, 0D, 0D}, rows.Select(Function(r) CDec(r.Cells("totalEditable").Value)))
        Assert.Equal({2500D, 200D, 8000D, 10000D, 0D, 0D}, Test.Select(Function(r) r.Total))
        ' The Total Editable column shows grouped text, while the Total and DailyRate cells
        ' checked in the next test show plain digits.
        Assert.Equal("10,000", grid(3, 3).Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub TypedTotal_RecalculatesTheDailyRate()
        Show()
        TypeTotal(0, "3000")
        ' Row 0 has a total of 2500 at rate 100, so it has 25 days, and 3000 / 25 gives the rate
        ' of 120.
        Assert.Equal(120D, Test(0).DailyRate)
        Assert.Equal(3000D, Test(0).Total)
        ' 250 over 20 days is 12.5, which rounds to even.
        TypeTotal(2, "250")
        Assert.Equal(12D, Test(2).DailyRate)
        ' A row with 0 days keeps its rate.
        TypeTotal(5, "500")
        Assert.Equal(100D, Test(5).DailyRate)
        Assert.Equal("120", grid(2, 0).Value)
        Assert.Equal("3000", grid(4, 0).Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub TotalEditable_ShowsTheRowsTotalThroughTheDataFilter_AndRefusesWhatTheMaskCannotHold()
        Dim trace As New StringWriter()
        Dim listener As New TextWriterTraceListener(trace)
        Debug.Listeners.Add(listener)
        Try
            Show()
            TypeTotal(2, "8110")
            ' Row 2 has 20 days, so 8110 / 20 = 405.5 rounds to the even 406, and the total
            ' becomes 406 * 20 = 8120.
            Assert.Equal(406D, Test(2).DailyRate)
            Assert.Equal("8,120", grid(3, 2).Value)
            ' "12a" holds a character the mask has no place for, and "1234567" holds more digits
            ' than the mask has digit places. Each is refused, so row 0 keeps its rate of 100 and
            ' its shown total.
            For Each refused As String In {"12a", "1234567"}
                TypeTotal(0, refused)
                Assert.Equal(100D, Test(0).DailyRate)
                Assert.Equal("2,500", grid(3, 0).Value)
            Next
        Finally
            Debug.Listeners.Remove(listener)
            form.Close()
        End Try
        ' These asserts need the trace to record the data filter's conversions with their
        ' direction and value.
        Assert.Contains("OwnerToEditor, 8000", trace.ToString())
        Assert.Contains("EditorToOwner, 8110", trace.ToString())
    End Sub

End Class
