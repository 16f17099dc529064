' Stand-in for Microsoft.Office.Interop.Excel: there is no Excel and no COM here. It holds only the
' members that the program calls. A workbook keeps its cells in memory, and SaveAs writes them to
' the path as comma-separated UTF-8 text, one line a row, the one format it has (xlCSV); the
' formatting members only hold their value. Running counts the instances not yet quit, as Excel
' processes would be.
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks()
        Public Shared Property Running As Integer

        Public Sub New()
            Running += 1
        End Sub

        Public Sub Quit()
            Running -= 1
        End Sub
    End Class

    Public Enum XlFileFormat
        xlCSV = 6
        xlWorkbookDefault = 51
    End Enum

    ''' <summary>
    ''' The class that CreateObject("Excel.Application") finds by its ProgId.
    ''' </summary>
    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook()
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets()

        ''' <summary>
        ''' Writes the first sheet's cells from A1 to the last row and column that hold a value.
        ''' Excel's default workbook format is not written here, so any format but xlCSV is refused.
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = XlFileFormat.xlWorkbookDefault)
            If FileFormat <> XlFileFormat.xlCSV Then Throw New NotSupportedException("Only xlCSV is written by this stand-in.")
            Dim sheet As Worksheet = Worksheets(1)
            Dim lastRow, lastColumn As Integer
            For Each key In sheet.Values.Keys
                lastRow = Math.Max(lastRow, key.Item1)
                lastColumn = Math.Max(lastColumn, key.Item2)
            Next
            Dim text As New System.Text.StringBuilder()
            For row As Integer = 1 To lastRow
                Dim fields As New List(Of String)
                For column As Integer = 1 To lastColumn
                    Dim value As Object = Nothing
                    sheet.Values.TryGetValue(Tuple.Create(row, column), value)
                    fields.Add(CsvField(If(value Is Nothing, "", value.ToString())))
                Next
                text.Append(String.Join(",", fields)).Append(vbCrLf)
            Next
            System.IO.File.WriteAllText(Filename, text.ToString(), New System.Text.UTF8Encoding(True))
        End Sub

        Private Shared Function CsvField(ByVal value As String) As String
            If value.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return value
            Return """" & value.Replace("""", """""") & """"
        End Function

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly sheet As New Worksheet()

        ''' <summary>
        ''' A new workbook has one sheet, number 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                If Index <> 1 Then Throw New ArgumentOutOfRangeException(NameOf(Index))
                Return sheet
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Property Name As String
        ''' <summary>
        ''' Cell values by (row, column), both from 1.
        ''' </summary>
        Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1)
            End Get
        End Property

        Public Function Range(ByVal Cell1 As Object, ByVal Cell2 As Object) As Global.Microsoft.Office.Interop.Excel.Range
            Return New Range(Me, Cell1.Row, Cell1.Column)
        End Function
    End Class

    ''' <summary>
    ''' Cells from (Row, Column) down and to the right.
    ''' </summary>
    Public Class Range
        Private ReadOnly sheet As Worksheet
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Font As New Font()
        Public Property HorizontalAlignment As Object
        Public Property ColumnWidth As Object

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer)
            Me.sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        ''' <summary>
        ''' Item(r, c) is the cell r - 1 rows down and c - 1 columns right; assigning to it sets the
        ''' cell's value. Item("E:E") is a column, only for its formatting.
        ''' </summary>
        Default Public Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
            Get
                If ColumnIndex Is Nothing Then Return New Range(sheet, Row, Column)
                Return New Range(sheet, Row + RowIndex - 1, Column + ColumnIndex - 1)
            End Get
            Set(ByVal value As Object)
                sheet.Values(Tuple.Create(Row + CInt(RowIndex) - 1, Column + CInt(ColumnIndex) - 1)) = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning a 2-D array fills the cells from this range's first cell, element (i, j) going
        ''' i rows down and j columns right.
        ''' </summary>
        Public WriteOnly Property Value2 As Object
            Set(ByVal value As Object)
                Dim values As Array = value
                For i As Integer = 0 To values.GetLength(0) - 1
                    For j As Integer = 0 To values.GetLength(1) - 1
                        sheet.Values(Tuple.Create(Row + i, Column + j)) = values.GetValue(i, j)
                    Next
                Next
            End Set
        End Property

        Public Sub AutoFit()
        End Sub
    End Class

    Public Class Font
        Public Property Size As Object
        Public Property FontStyle As Object
    End Class

End Namespace
