' Stand-in for the Excel interop library (Microsoft.Office.Interop.Excel), for ObroRa to build and
' run without Excel. No Excel program is started. A workbook is held in memory as sheets of cells;
' Open and SaveAs use plain UTF-8 text, one line per row and cells separated by tab characters,
' read into and written from sheet 1. It reads no real .xls file and keeps no formats, formulas or
' number types (cells hold what was set; cells read from a file are strings). Only the members
' ObroRa calls.
Imports System
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
        xlShared = 2
        xlExclusive = 3
    End Enum

    ''' <summary>The host program. Nothing is shown, whatever Visible says.</summary>
    Public Class Application
        Private ReadOnly _workbooks As New Workbooks()

        Public Property Visible As Boolean

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>Ends the host; there is nothing to end.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Friend Sub New()
        End Sub

        ''' <summary>Reads a tab-separated text file into sheet 1 of a new workbook.</summary>
        Public Function Open(Filename As String) As Workbook
            ' No File.Exists check first: Mono's MONO_IOMAP maps paths when a file is opened but
            ' not in File.Exists.
            Dim lines As String()
            Try
                lines = File.ReadAllLines(Filename, Encoding.UTF8)
            Catch ex As Exception When TypeOf ex Is FileNotFoundException OrElse TypeOf ex Is DirectoryNotFoundException
                Throw New COMException("'" & Filename & "' could not be found.", ex)
            End Try
            Dim sheet As New Worksheet()
            For row As Integer = 1 To lines.Length
                Dim fields As String() = lines(row - 1).Split(ControlChars.Tab)
                For column As Integer = 1 To fields.Length
                    sheet.SetCell(row, column, fields(column - 1))
                Next
            Next
            Return New Workbook(sheet)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _sheets As Sheets

        Friend Sub New(firstSheet As Worksheet)
            _sheets = New Sheets(firstSheet)
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        ''' <summary>
        ''' Writes sheet 1, from A1 to the last used row and column, as tab-separated text. Only
        ''' Filename is used; the other parameters stand where Excel has them.
        ''' </summary>
        Public Sub SaveAs(Filename As String,
                          Optional FileFormat As Object = Nothing,
                          Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing,
                          Optional ReadOnlyRecommended As Object = Nothing,
                          Optional CreateBackup As Object = Nothing,
                          Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange)
            Dim sheet As Worksheet = _sheets(1)
            Dim lines As New List(Of String)
            For row As Integer = 1 To sheet.LastRow
                Dim fields(sheet.LastColumn - 1) As String
                For column As Integer = 1 To fields.Length
                    fields(column - 1) = Convert.ToString(sheet.GetCell(row, column), CultureInfo.InvariantCulture)
                Next
                lines.Add(String.Join(ControlChars.Tab, fields))
            Next
            File.WriteAllLines(Filename, lines, New UTF8Encoding(False))
        End Sub

        ''' <summary>Closes the workbook without saving, whatever SaveChanges says; there is nothing to release.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
        End Sub
    End Class

    ''' <summary>The worksheets of a workbook, counted from 1.</summary>
    Public Class Sheets
        Private ReadOnly _items As New List(Of Worksheet)

        Friend Sub New(firstSheet As Worksheet)
            _items.Add(firstSheet)
        End Sub

        Default Public ReadOnly Property Item(Index As Integer) As Worksheet
            Get
                If Index < 1 OrElse Index > _items.Count Then
                    Throw New COMException("Invalid sheet index " & Index.ToString() & ".")
                End If
                Return _items(Index - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly _cells As New Dictionary(Of (Row As Integer, Column As Integer), Object)

        Friend Sub New()
        End Sub

        ''' <summary>One cell given by its address, such as "A1" or "$B$7".</summary>
        Public ReadOnly Property Range(Cell1 As String) As Range
            Get
                Dim address As String = If(Cell1, "").Replace("$", "").Trim().ToUpperInvariant()
                Dim letters As Integer = 0
                While letters < address.Length AndAlso Char.IsLetter(address(letters))
                    letters += 1
                End While
                Dim row As Integer
                If letters = 0 OrElse letters > 3 OrElse
                   Not Integer.TryParse(address.Substring(letters), NumberStyles.None, CultureInfo.InvariantCulture, row) OrElse
                   row < 1 Then
                    Throw New COMException("Invalid cell address '" & Cell1 & "'.")
                End If
                Dim column As Integer = 0
                For i As Integer = 0 To letters - 1
                    column = column * 26 + (AscW(address(i)) - AscW("A"c) + 1)
                Next
                Return New Range(Me, row, column, 1, 1)
            End Get
        End Property

        Friend Function GetCell(row As Integer, column As Integer) As Object
            Dim value As Object = Nothing
            _cells.TryGetValue((row, column), value)
            Return value
        End Function

        Friend Sub SetCell(row As Integer, column As Integer, value As Object)
            If value Is Nothing OrElse (TypeOf value Is String AndAlso DirectCast(value, String).Length = 0) Then
                _cells.Remove((row, column))
            Else
                _cells((row, column)) = value
            End If
        End Sub

        Friend Function RowIsUsed(row As Integer) As Boolean
            For Each key In _cells.Keys
                If key.Row = row Then Return True
            Next
            Return False
        End Function

        Friend ReadOnly Property LastRow As Integer
            Get
                Dim last As Integer = 0
                For Each key In _cells.Keys
                    last = Math.Max(last, key.Row)
                Next
                Return last
            End Get
        End Property

        Friend ReadOnly Property LastColumn As Integer
            Get
                Dim last As Integer = 0
                For Each key In _cells.Keys
                    last = Math.Max(last, key.Column)
                Next
                Return last
            End Get
        End Property
    End Class

    ''' <summary>A rectangle of cells on a sheet.</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row As Integer
        Private ReadOnly _column As Integer
        Private ReadOnly _rowCount As Integer
        Private ReadOnly _columnCount As Integer
        Private ReadOnly _countsRows As Boolean

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, rowCount As Integer, columnCount As Integer,
                       Optional countsRows As Boolean = False)
            _sheet = sheet
            _row = row
            _column = column
            _rowCount = rowCount
            _columnCount = columnCount
            _countsRows = countsRows
        End Sub

        ''' <summary>The value of the first cell; setting it sets every cell of the range.</summary>
        Public Property Value As Object
            Get
                Return _sheet.GetCell(_row, _column)
            End Get
            Set(value As Object)
                For row As Integer = _row To _row + _rowCount - 1
                    For column As Integer = _column To _column + _columnCount - 1
                        _sheet.SetCell(row, column, value)
                    Next
                Next
            End Set
        End Property

        Public Function Offset(RowOffset As Integer, ColumnOffset As Integer) As Range
            If _row + RowOffset < 1 OrElse _column + ColumnOffset < 1 Then
                Throw New COMException("Offset leaves the sheet.")
            End If
            Return New Range(_sheet, _row + RowOffset, _column + ColumnOffset, _rowCount, _columnCount)
        End Function

        ''' <summary>
        ''' The block from this range's first cell: rows counted down while a row has any non-empty
        ''' cell, and as wide as the sheet's used columns. At least the cell itself.
        ''' </summary>
        Public ReadOnly Property CurrentRegion As Range
            Get
                Dim rows As Integer = 0
                While _sheet.RowIsUsed(_row + rows)
                    rows += 1
                End While
                Dim columns As Integer = Math.Max(1, _sheet.LastColumn - _column + 1)
                Return New Range(_sheet, _row, _column, Math.Max(1, rows), columns)
            End Get
        End Property

        ''' <summary>The same cells, counted by rows.</summary>
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(_sheet, _row, _column, _rowCount, _columnCount, True)
            End Get
        End Property

        ''' <summary>The number of cells, or of rows for a range got through Rows.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return If(_countsRows, _rowCount, _rowCount * _columnCount)
            End Get
        End Property
    End Class

End Namespace
