' Stand-in for Excel's automation library (Microsoft.Office.Interop.Excel), which can't be had on
' this machine. Only the members QUAVOZA calls are here; they read and write real .xls files
' through NPOI.
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSheetVisibility
        xlSheetVisible = -1
        xlSheetHidden = 0
        xlSheetVeryHidden = 2
    End Enum

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Public Property Visible As Boolean

        ''' <summary>
        ''' The body is empty here, whereas Excel's Quit ends the Excel application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Using objStream As New FileStream(Filename, FileMode.Open, FileAccess.Read)
                Return New Workbook(New HSSFWorkbook(objStream))
            End Using
        End Function

        ''' <summary>
        ''' The body is empty here, whereas Excel's Workbooks.Close closes every open workbook.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class Workbook
        Friend ReadOnly Book As HSSFWorkbook

        Friend Sub New(ByVal objBook As HSSFWorkbook)
            Book = objBook
        End Sub

        ''' <summary>Sheets by their 1-based index, as Excel numbers them.</summary>
        Public ReadOnly Property Worksheets(ByVal Index As Integer) As Worksheet
            Get
                Return New Worksheet(Me, Index - 1)
            End Get
        End Property

        Public Sub SaveAs(ByVal Filename As String)
            Using objStream As New FileStream(Filename, FileMode.Create, FileAccess.Write)
                Book.Write(objStream)
            End Using
        End Sub

        ''' <summary>
        ''' Ignores SaveChanges and does nothing here, whereas Excel saves the workbook first when
        ''' SaveChanges is True and then closes it.
        ''' </summary>
        Public Sub Close(Optional ByVal SaveChanges As Boolean = False)
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly mobjBook As Workbook
        Private ReadOnly mintIndex As Integer

        Friend Sub New(ByVal objBook As Workbook, ByVal intIndex As Integer)
            mobjBook = objBook
            mintIndex = intIndex
        End Sub

        Friend ReadOnly Property Sheet As ISheet
            Get
                Return mobjBook.Book.GetSheetAt(mintIndex)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        ''' <summary>
        ''' Columns and Rows return the same whole-sheet Range as Cells here, so AutoFit on either
        ''' fits every used column and resets every row height. In Excel, Columns.AutoFit changes
        ''' only widths and Rows.AutoFit only heights.
        ''' </summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public WriteOnly Property Visible As XlSheetVisibility
            Set(value As XlSheetVisibility)
                Select Case value
                    Case XlSheetVisibility.xlSheetHidden
                        mobjBook.Book.SetSheetHidden(mintIndex, SheetState.Hidden)
                    Case XlSheetVisibility.xlSheetVeryHidden
                        mobjBook.Book.SetSheetHidden(mintIndex, SheetState.VeryHidden)
                    Case Else
                        mobjBook.Book.SetSheetHidden(mintIndex, SheetState.Visible)
                End Select
            End Set
        End Property
    End Class

    ''' <summary>The sheet's cells, addressed 1-based as Cells(row, column).</summary>
    Public Class Range
        Private ReadOnly mobjSheet As Worksheet

        Friend Sub New(ByVal objSheet As Worksheet)
            mobjSheet = objSheet
        End Sub

        Default Public Property Item(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Object
            Get
                Dim objRow As IRow = mobjSheet.Sheet.GetRow(RowIndex - 1)
                If objRow Is Nothing OrElse objRow.GetCell(ColumnIndex - 1) Is Nothing Then Return Nothing
                Dim objCell As ICell = objRow.GetCell(ColumnIndex - 1)
                If objCell.CellType = CellType.Numeric Then Return objCell.NumericCellValue
                Return objCell.StringCellValue
            End Get
            Set(value As Object)
                Dim objRow As IRow = If(mobjSheet.Sheet.GetRow(RowIndex - 1), mobjSheet.Sheet.CreateRow(RowIndex - 1))
                Dim objCell As ICell = If(objRow.GetCell(ColumnIndex - 1), objRow.CreateCell(ColumnIndex - 1))
                If TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal Then
                    objCell.SetCellValue(CDbl(value))
                Else
                    objCell.SetCellValue(If(value Is Nothing, "", value.ToString()))
                End If
            End Set
        End Property

        ''' <summary>Fits the used columns to their text, and lets the rows take their default height.</summary>
        Public Sub AutoFit()
            Dim objSheet As ISheet = mobjSheet.Sheet
            Dim intLastColumn As Integer = 0
            For intRow As Integer = objSheet.FirstRowNum To objSheet.LastRowNum
                Dim objRow As IRow = objSheet.GetRow(intRow)
                If objRow IsNot Nothing Then
                    objRow.Height = -1
                    intLastColumn = Math.Max(intLastColumn, objRow.LastCellNum)
                End If
            Next
            For intColumn As Integer = 0 To intLastColumn - 1
                objSheet.AutoSizeColumn(intColumn)
            Next
        End Sub
    End Class
End Namespace
