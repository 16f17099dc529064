' Exports the grid on this form to a CSV file by driving a new Excel instance through COM, and
' lets the user set a clear flag that is shared through Module1. The export writes header texts to
' row 1, copies all cell values into a string array, assigns that array to the sheet in one step,
' then saves as CSV and shuts Excel down.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports TORSABEX.Module1

Public Class Form9

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty grid ends the export before Excel is started.
        If DataGridView1.Rows.Count = 0 Then
            MsgBox("No data in the list！", MsgBoxStyle.OkOnly, "Info！")
            Exit Sub
        End If



        Dim Filepath As String
        ' The file name is a 14-digit timestamp down to the second, placed in the application's
        ' startup folder.
        Filepath = Application.StartupPath + "\" + Format(Now, "yyyyMMddHHmmss") + ".CSV"

        Dim objAppExcel As Excel.Application
        Dim objBooks As Excel.Workbook
        Dim objSheet As Excel.Worksheet
        Dim objStrValues As System.Array
        Dim iColumnCount As Integer
        Dim iRowIndex, iColumnIndex As Integer
        Dim objRange As Excel.Range
        Dim count As Integer
        Try
            ' CreateObject starts a separate Excel process, so Excel must be installed; any COM
            ' error here goes to the Catch below.
            objAppExcel = CreateObject("Excel.Application")
            objBooks = objAppExcel.Workbooks.Add
            objSheet = objBooks.Worksheets(1)
            objSheet.Columns.AutoFit()
            objSheet.Name = "电池实时数据记录"
            count = DataGridView1.Rows.Count
            iColumnCount = DataGridView1.Columns.Count

            For iColumnIndex = 0 To iColumnCount - 1
                ' Excel cells are 1-based, so grid column 0 goes to sheet column 1, and row 1
                ' holds the headers.
                objSheet.Cells(1, iColumnIndex + 1) = DataGridView1.Columns(iColumnIndex).HeaderText
                objSheet.Cells(1, iColumnIndex + 1).Font.Size = 12
                ' The font style is given by its name as text, in Chinese.
                objSheet.Cells(1, iColumnIndex + 1).Font.FontStyle = "加粗"
                objSheet.Cells(1, iColumnIndex + 1).HorizontalAlignment = 1
            Next


            ' Column widths are set by fixed column letters, not by the number of grid columns.
            objSheet.Columns("E:E").ColumnWidth = 5
            objSheet.Columns("D:D").ColumnWidth = 10
            objSheet.Columns("C:C").ColumnWidth = 10
            objSheet.Columns("B:B").ColumnWidth = 15
            objSheet.Columns("A:A").ColumnWidth = 5
            objSheet.Columns("F:F").ColumnWidth = 10
            objSheet.Columns("G:G").ColumnWidth = 10
            objSheet.Columns("H:H").ColumnWidth = 15
            objSheet.Columns("I:I").ColumnWidth = 10
            objSheet.Columns("J:J").ColumnWidth = 15
            objSheet.Columns("K:K").ColumnWidth = 10
            objSheet.Columns("L:L").ColumnWidth = 10
            objSheet.Columns("M:M").ColumnWidth = 10
            objSheet.Columns("N:N").ColumnWidth = 10
            objSheet.Columns("O:O").ColumnWidth = 10
            objSheet.Columns("P:P").ColumnWidth = 10
            objSheet.Columns("Q:Q").ColumnWidth = 10
            objSheet.Columns("R:R").ColumnWidth = 10
            objSheet.Columns("S:S").ColumnWidth = 10
            objSheet.Columns("T:T").ColumnWidth = 10
            objSheet.Columns("U:U").ColumnWidth = 10
            objSheet.Columns("V:V").ColumnWidth = 10
            objSheet.Columns("W:W").ColumnWidth = 10
            objSheet.Columns("X:X").ColumnWidth = 10
            objSheet.Columns("Y:Y").ColumnWidth = 10
            objSheet.Columns("Z:Z").ColumnWidth = 10
            objSheet.Columns("ZA:ZA").ColumnWidth = 10
            objSheet.Columns("ZB:ZB").ColumnWidth = 10
            objSheet.Columns("ZC:ZC").ColumnWidth = 10
            objSheet.Columns("ZD:ZD").ColumnWidth = 10
            objSheet.Columns("ZE:ZE").ColumnWidth = 10
            objSheet.Columns("ZF:ZF").ColumnWidth = 10
            objSheet.Columns("ZG:ZG").ColumnWidth = 10
            objSheet.Columns("ZH:ZH").ColumnWidth = 10
            objSheet.Columns("ZI:ZI").ColumnWidth = 10
            objSheet.Columns("ZJ:ZJ").ColumnWidth = 10
            objSheet.Columns("ZK:ZK").ColumnWidth = 10
            objSheet.Columns("ZL:ZL").ColumnWidth = 10
            objSheet.Columns("ZM:ZM").ColumnWidth = 10
            objSheet.Columns("ZN:ZN").ColumnWidth = 10
            objSheet.Columns("ZO:ZO").ColumnWidth = 10
            objSheet.Columns("ZP:ZP").ColumnWidth = 10
            objSheet.Columns("ZQ:ZQ").ColumnWidth = 10
            objSheet.Columns("ZR:ZR").ColumnWidth = 10
            objSheet.Columns("ZS:ZS").ColumnWidth = 10
            objSheet.Columns("ZT:ZT").ColumnWidth = 10
            ' The array is RowCount by ColumnCount strings, matching the range filled below, so
            ' its shape must stay in step with that range.
            objStrValues = Array.CreateInstance(GetType(String), DataGridView1.RowCount, DataGridView1.ColumnCount)
            ' Every grid row is copied into the array.
            For iRowIndex = 0 To DataGridView1.RowCount - 1
                For iColumnIndex = 0 To DataGridView1.ColumnCount - 1
                    ' A cell holding Nothing is written as an empty string.
                    objStrValues.SetValue(CStr(DataGridView1.Rows(iRowIndex).Cells(iColumnIndex).Value), iRowIndex, iColumnIndex)
                Next iColumnIndex
            Next iRowIndex

            ' Data starts on row 2 under the headers; for 3 rows and 4 columns the range is A2:D4.
            objRange = objSheet.Range(objSheet.Cells(2, 1), objSheet.Cells(DataGridView1.RowCount + 1, DataGridView1.ColumnCount))
            ' Assigning the whole array to Value2 writes every cell in one COM call instead of one
            ' call per cell.
            objRange.Value2 = objStrValues
            ' The count and the path are reported before SaveAs runs, so a failing save still
            ' shows this message first.
            MsgBox("There are" & count & "data：" + Filepath, MsgBoxStyle.OkOnly, "Info")

            ' In the xlCSV format only this sheet's values are written, as comma-separated text.
            objBooks.SaveAs(Filepath, Excel.XlFileFormat.xlCSV)
            objSheet = Nothing
            ' After Close and Quit the variables are set to Nothing, and the Finally block tests
            ' for Nothing, so it skips a second Close and Quit after a successful save.
            objBooks.Close()
            objBooks = Nothing
            objAppExcel.Quit()
            objAppExcel = Nothing
        Catch ex As Exception
            ' Errors are only shown to the user; the Finally block still runs.
            MsgBox(ex.Message)
        Finally
            ' After a failure Excel is still running with the book open; it is ended unsaved.
            If objBooks IsNot Nothing Then objBooks.Close(False)
            If objAppExcel IsNot Nothing Then objAppExcel.Quit()
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sets the module-wide flag_clear to 1; nothing in this form resets it.
        flag_clear = 1
    End Sub

    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
