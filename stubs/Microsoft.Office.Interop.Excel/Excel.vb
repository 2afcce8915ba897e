' Stand-in for Excel's interop assembly: Excel is a Windows program reached through COM, which
' cannot run here. It holds only the members that Form1 and the RefEdit control call, and
' StandInExcel, which stands for a running Excel in which the user selects cells.

Public Interface Application
    ReadOnly Property Workbooks As Workbooks
    Property Visible As Boolean
    Event SheetSelectionChange(ByVal Sh As Object, ByVal Target As Range)
End Interface

Public Interface Workbooks
    Function Add() As Workbook
End Interface

Public Interface Workbook
End Interface

Public Interface Worksheet
    ReadOnly Property Name As String
End Interface

Public Interface Range
    ReadOnly Property Address(Optional ByVal RowAbsolute As Boolean = True, Optional ByVal ColumnAbsolute As Boolean = True) As String
    ReadOnly Property Worksheet As Worksheet
End Interface

Public Class StandInExcel
    Implements Application, Workbooks

    Private ReadOnly openWorkbooks As New List(Of Workbook)

    Public Event SheetSelectionChange(ByVal Sh As Object, ByVal Target As Range) Implements Application.SheetSelectionChange

    Public Property Visible As Boolean Implements Application.Visible

    Public ReadOnly Property Workbooks As Workbooks Implements Application.Workbooks
        Get
            Return Me
        End Get
    End Property

    Public Function Add() As Workbook Implements Workbooks.Add
        Dim book As New Book()
        openWorkbooks.Add(book)
        Return book
    End Function

    ' The user selects the cells from firstRow, firstColumn to lastRow, lastColumn (numbered from 1)
    ' on the sheet named sheetName.
    Public Sub SelectCells(ByVal sheetName As String, ByVal firstRow As Integer, ByVal firstColumn As Integer, ByVal lastRow As Integer, ByVal lastColumn As Integer)
        Dim sheet As New Sheet(sheetName)
        RaiseEvent SheetSelectionChange(sheet, New Cells(sheet, firstRow, firstColumn, lastRow, lastColumn))
    End Sub

    Private Class Book
        Implements Workbook
    End Class

    Private Class Sheet
        Implements Worksheet

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String Implements Worksheet.Name
    End Class

    Private Class Cells
        Implements Range

        Private ReadOnly firstRow, firstColumn, lastRow, lastColumn As Integer

        Public Sub New(ByVal sheet As Worksheet, ByVal firstRow As Integer, ByVal firstColumn As Integer, ByVal lastRow As Integer, ByVal lastColumn As Integer)
            Worksheet = sheet
            Me.firstRow = firstRow
            Me.firstColumn = firstColumn
            Me.lastRow = lastRow
            Me.lastColumn = lastColumn
        End Sub

        Public ReadOnly Property Worksheet As Worksheet Implements Range.Worksheet

        ''' <summary>
        ''' Excel's Address has further optional arguments (reference style, external, relative to);
        ''' this stub takes only these two.
        ''' </summary>
        Public ReadOnly Property Address(Optional ByVal RowAbsolute As Boolean = True, Optional ByVal ColumnAbsolute As Boolean = True) As String Implements Range.Address
            Get
                Dim first As String = Cell(firstRow, firstColumn, RowAbsolute, ColumnAbsolute)
                ' Unlike Excel, which writes the top-left corner first, this stub keeps the
                ' corners as given: SelectCells("Sheet1", 5, 3, 2, 2) gives "$C$5:$B$2"; nor does
                ' it reject rows or columns below 1.
                If firstRow = lastRow AndAlso firstColumn = lastColumn Then Return first
                Return first & ":" & Cell(lastRow, lastColumn, RowAbsolute, ColumnAbsolute)
            End Get
        End Property

        Private Shared Function Cell(ByVal row As Integer, ByVal column As Integer, ByVal rowAbsolute As Boolean, ByVal columnAbsolute As Boolean) As String
            Dim letters As String = ""
            Do While column > 0
                column -= 1
                letters = Chr(Asc("A"c) + column Mod 26) & letters
                column \= 26
            Loop
            Return If(columnAbsolute, "$", "") & letters & If(rowAbsolute, "$", "") & row
        End Function
    End Class
End Class
