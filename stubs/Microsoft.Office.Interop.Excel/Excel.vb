' Stand-in for Microsoft.Office.Interop.Excel: Excel is a host program that can't be had here.
' Only the members that GenerationVirements calls; workbooks, styles and cell values stay in memory.
Imports System.Runtime.InteropServices

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
        xlLineStyleNone = -4142
    End Enum

    Public Enum XlBordersIndex
        xlDiagonalDown = 5
        xlDiagonalUp = 6
    End Enum

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        ''' <summary>
        ''' Visible only stores the value in this stub, and no window appears, unlike Excel.
        ''' </summary>
        Public Property Visible As Boolean
    End Class

    Public Class Workbooks
        Inherits List(Of Workbook)
        Public Overloads Function Add() As Workbook
            Dim book As New Workbook
            MyBase.Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Styles As New Styles
        Private ReadOnly sheets As New List(Of Worksheet) From {New Worksheet}
        ''' <summary>Excel counts sheets from 1.</summary>
        Public ReadOnly Property Worksheets(ByVal index As Integer) As Worksheet
            Get
                Return sheets(index - 1)
            End Get
        End Property
    End Class

    Public Class Styles
        Inherits Dictionary(Of String, Style)
        Public Overloads Function Add(ByVal name As String) As Style
            Dim s As New Style With {.Name = name}
            MyBase.Add(name, s)
            Return s
        End Function
    End Class

    Public Class Style
        Public Property Name As String
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior
        Public Property HorizontalAlignment As Object
        Public ReadOnly Property Borders As New Borders
    End Class

    Public Class Font
        Public Property Name As String
        Public Property Bold As Boolean
        Public Property Color As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class Border
        Public Property LineStyle As Object
    End Class

    ''' <summary>LineStyle applies to the four edges; a single border is reached by its index.</summary>
    Public Class Borders
        Inherits Border
        Private ReadOnly items As New Dictionary(Of XlBordersIndex, Border)
        Default Public ReadOnly Property Item(ByVal index As XlBordersIndex) As Border
            Get
                If Not items.ContainsKey(index) Then items(index) = New Border
                Return items(index)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly cellules As New Dictionary(Of Tuple(Of Integer, Integer), Range)
        Friend ReadOnly largeurs As New Dictionary(Of Integer, Double)
        ''' <summary>Rows and columns count from 1.</summary>
        Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Range
            Get
                Dim key As Tuple(Of Integer, Integer) = Tuple.Create(row, column)
                If Not cellules.ContainsKey(key) Then cellules(key) = New Range(Me, row, column)
                Return cellules(key)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Property Value As Object
        Public Property Style As Style
        Public Property NumberFormat As String

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer)
            Me.sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        ''' <summary>The whole column of this cell.</summary>
        Public ReadOnly Property Columns As Range
            Get
                ' Returns this same cell, unlike Excel, which returns the whole column's range; it
                ' still works for ColumnWidth and AutoFit because they act on the cell's column
                ' number.
                Return Me
            End Get
        End Property

        Public Property ColumnWidth As Double
            Get
                Dim w As Double
                Return If(sheet.largeurs.TryGetValue(Column, w), w, 8.43)
            End Get
            Set(ByVal value As Double)
                sheet.largeurs(Column) = value
            End Set
        End Property

        ''' <summary>Sets the column's width to its longest text.</summary>
        Public Sub AutoFit()
            ' The width becomes the character count of the longest value among this column's
            ' cells, or 0 when none has a value, unlike Excel, which measures the displayed text
            ' in its font.
            ColumnWidth = sheet.cellules.Values.Where(Function(r) r.Column = Column AndAlso r.Value IsNot Nothing) _
                .Select(Function(r) CStr(r.Value).Length).DefaultIfEmpty(0).Max()
        End Sub
    End Class

End Namespace
