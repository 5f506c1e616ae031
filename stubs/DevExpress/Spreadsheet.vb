' Stand-in for DevExpress.Spreadsheet: a workbook loaded from and saved to .xlsx, edited by
' sheet name and cell reference; the work is done by ClosedXML.
Imports ClosedXML.Excel

Namespace DevExpress.Spreadsheet

    Public Enum DocumentFormat
        Xlsx
    End Enum

    Public Enum UnderlineType
        [Single]
    End Enum

    Public Class Workbook
        Private wb As New XLWorkbook()

        Public Sub LoadDocument(datos As Byte())
            wb = New XLWorkbook(New IO.MemoryStream(datos))
        End Sub

        Public Sub SaveDocument(destino As IO.Stream, formato As DocumentFormat)
            ' The format argument is ignored and the workbook is always written as .xlsx by
            ' ClosedXML, whereas DevExpress writes the file in the format passed in.
            wb.SaveAs(destino)
        End Sub

        ''' <summary>The sheet with that name; throws when the workbook has none.</summary>
        Public ReadOnly Property Worksheets(nombre As String) As Worksheet
            Get
                Return New Worksheet(wb.Worksheet(nombre))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly ws As IXLWorksheet

        Friend Sub New(ws As IXLWorksheet)
            Me.ws = ws
        End Sub

        Public ReadOnly Property Rows As RowCollection
            Get
                Return New RowCollection(ws)
            End Get
        End Property

        Public ReadOnly Property Range(referencia As String) As CellRange
            Get
                Return New CellRange(ws.Range(referencia))
            End Get
        End Property

        Public ReadOnly Property Cells(referencia As String) As CellRange
            Get
                Return Range(referencia)
            End Get
        End Property

        Public Sub MergeCells(rango As CellRange)
            rango.Rango.Merge()
        End Sub
    End Class

    Public Class RowCollection
        Private ReadOnly ws As IXLWorksheet

        Friend Sub New(ws As IXLWorksheet)
            Me.ws = ws
        End Sub

        ''' <summary>Inserts count empty rows before the row at the zero-based index.</summary>
        Public Sub Insert(indice As Integer, count As Integer)
            ws.Row(indice + 1).InsertRowsAbove(count)
        End Sub
    End Class

    Public Class CellRange
        Friend ReadOnly Rango As IXLRange

        Friend Sub New(rango As IXLRange)
            Me.Rango = rango
        End Sub

        Public WriteOnly Property FillColor As System.Drawing.Color
            Set(value As System.Drawing.Color)
                Rango.Style.Fill.BackgroundColor = XLColor.FromColor(value)
            End Set
        End Property

        Public ReadOnly Property Font As SpreadsheetFont
            Get
                Return New SpreadsheetFont(Rango.Style.Font)
            End Get
        End Property

        Public Sub SetValue(valor As Object)
            Rango.SetValue(valor)
        End Sub
    End Class

    Public Class SpreadsheetFont
        Private ReadOnly f As IXLFont

        Friend Sub New(f As IXLFont)
            Me.f = f
        End Sub

        Public WriteOnly Property Bold As Boolean
            Set(value As Boolean)
                f.Bold = value
            End Set
        End Property

        Public WriteOnly Property UnderlineType As UnderlineType
            Set(value As UnderlineType)
                f.Underline = CType([Enum].Parse(GetType(XLFontUnderlineValues), value.ToString()), XLFontUnderlineValues)
            End Set
        End Property
    End Class

End Namespace
