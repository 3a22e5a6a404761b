' Stand-in for Microsoft Excel and its interop assembly (Microsoft.Office.Interop.Excel), neither
' of which can run here. It holds only the members the program calls, early or late bound, and
' reads and writes real .xlsx files through ClosedXML. CreateObject("Excel.Application") makes
' an Application by its ProgId.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property ScreenUpdating() As Boolean
        Public Property Visible() As Boolean
        Public ReadOnly Property Workbooks() As New Workbooks()

        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly books As New List(Of XLWorkbook)

        ''' <summary>
        ''' The first workbook is 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Workbook
            Get
                Return New Workbook(books(index - 1))
            End Get
        End Property

        ''' <summary>
        ''' A new workbook with one empty worksheet.
        ''' </summary>
        Public Function Add() As Workbook
            Dim book As New XLWorkbook()
            book.AddWorksheet("Sheet1")
            books.Add(book)
            Return New Workbook(book)
        End Function

        Public Function Open(ByVal fileName As String) As Workbook
            books.Add(New XLWorkbook(fileName))
            Return New Workbook(books(books.Count - 1))
        End Function

        Friend Sub Close()
            For Each book As XLWorkbook In books
                book.Dispose()
            Next
            books.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly book As XLWorkbook

        Friend Sub New(ByVal book As XLWorkbook)
            Me.book = book
        End Sub

        Public ReadOnly Property ActiveSheet() As Object
            Get
                Return Worksheets(1)
            End Get
        End Property

        ''' <summary>
        ''' The first worksheet is 1.
        ''' </summary>
        Public ReadOnly Property Worksheets(ByVal index As Integer) As Worksheet
            Get
                Return New Worksheet(book.Worksheet(index))
            End Get
        End Property

        Public Sub SaveAs(ByVal fileName As String)
            book.SaveAs(fileName)
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As IXLWorksheet

        Friend Sub New(ByVal sheet As IXLWorksheet)
            Me.sheet = sheet
        End Sub

        ''' <summary>
        ''' The cell at a row and a column, both counted from 1.
        ''' </summary>
        Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Range
            Get
                Return New Range(sheet.Cell(row, column).AsRange())
            End Get
        End Property

        ''' <summary>
        ''' Every row of the sheet, used or not.
        ''' </summary>
        Public ReadOnly Property Rows() As Range
            Get
                Return New Range(sheet.AsRange())
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly cells As IXLRange

        Friend Sub New(ByVal cells As IXLRange)
            Me.cells = cells
        End Sub

        ''' <summary>
        ''' The number of rows.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return cells.RowCount()
            End Get
        End Property

        ''' <summary>
        ''' The value of the first cell: Nothing when empty, a Double for a number. A text that
        ''' reads as a finite number in the current culture is stored as that number, as Excel does.
        ''' </summary>
        Public Property Value() As Object
            Get
                Dim cellValue As XLCellValue = cells.FirstCell().Value
                Select Case cellValue.Type
                    Case XLDataType.Blank
                        Return Nothing
                    Case XLDataType.Number
                        Return cellValue.GetNumber()
                    Case XLDataType.Boolean
                        Return cellValue.GetBoolean()
                    Case XLDataType.DateTime
                        Return cellValue.GetDateTime()
                    Case Else
                        Return cellValue.ToString(CultureInfo.CurrentCulture)
                End Select
            End Get
            Set(ByVal value As Object)
                Dim cell As IXLCell = cells.FirstCell()
                Dim number As Double
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    cell.Value = Blank.Value
                ElseIf TypeOf value Is Date Then
                    cell.Value = CDate(value)
                ElseIf Not TypeOf value Is String Then
                    cell.Value = Convert.ToDouble(value, CultureInfo.CurrentCulture)
                ElseIf Double.TryParse(CStr(value), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, number) AndAlso Not Double.IsNaN(number) AndAlso Not Double.IsInfinity(number) Then
                    cell.Value = number
                Else
                    cell.Value = CStr(value)
                End If
            End Set
        End Property
    End Class

End Namespace
