' Stand-in for Microsoft.Office.Interop.Excel: Excel can't be had here (no COM); a small in-memory sheet that SaveAs writes as tab-separated text.
' Only the members the forms call are here. Column widths, alignment, font colour and merges are
' stored on the sheet but never drawn.

Namespace Microsoft.Office.Interop.Excel

    Public Enum Constants
        xlCenter = -4108
    End Enum

    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum

    Public Class Application
        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean

        ''' <summary>The workbook made by the last Workbooks.Add, until it is closed.</summary>
        Friend Property ActiveWorkbook As Workbook

        Private ReadOnly Property ActiveSheet As Worksheet
            Get
                If ActiveWorkbook Is Nothing Then Throw New InvalidOperationException("No workbook is open.")
                Return ActiveWorkbook.ActiveSheet
            End Get
        End Property

        ''' <summary>A sheet of the active workbook, by name (any case) or 1-based index.</summary>
        Public ReadOnly Property Worksheets(Index As Object) As Worksheet
            Get
                Return ActiveSheet.Book.Sheets(Index)
            End Get
        End Property

        ''' <summary>Cells of the active sheet; also the default member, so xlApp("B3") works.</summary>
        Default Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Return New Range(ActiveSheet, 1, 1, 1, 1).Range(Cell1, Cell2)
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Range
            Get
                Dim sheet = ActiveSheet
                Return New Range(sheet, sheet.ActiveRow, sheet.ActiveColumn, sheet.ActiveRow, sheet.ActiveColumn)
            End Get
        End Property

        Public Sub Quit() ' nothing to shut down: the workbooks are only memory
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application

        Friend Sub New(app As Application)
            _app = app
        End Sub

        ''' <summary>A new workbook with one sheet, "Sheet1", which becomes the active sheet.</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            _app.ActiveWorkbook = New Workbook(_app)
            Return _app.ActiveWorkbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _app As Application
        Private ReadOnly _sheets As New List(Of Worksheet)
        Friend ReadOnly ActiveSheet As Worksheet

        Friend Sub New(app As Application)
            _app = app
            ActiveSheet = New Worksheet(Me) With {.Name = "Sheet1"}
            _sheets.Add(ActiveSheet)
        End Sub

        ''' <summary>A sheet by name (any case) or by 1-based index.</summary>
        Public ReadOnly Property Sheets(Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then
                    Dim found = _sheets.FirstOrDefault(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If found IsNot Nothing Then Return found
                ElseIf CInt(Index) >= 1 AndAlso CInt(Index) <= _sheets.Count Then
                    Return _sheets(CInt(Index) - 1)
                End If
                Throw New ArgumentException("No such sheet: " & Convert.ToString(Index))
            End Get
        End Property

        ''' <summary>Writes the active sheet as text; the other arguments are accepted and ignored.</summary>
        Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                          Optional CreateBackup As Object = Nothing, Optional AccessMode As Object = Nothing,
                          Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing,
                          Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing,
                          Optional Local As Object = Nothing)
            ActiveSheet.SaveAs(Filename)
        End Sub

        ''' <summary>Saves nothing (the forms call SaveAs first); the workbook stops being active.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing,
                         Optional RouteWorkbook As Object = Nothing)
            If _app.ActiveWorkbook Is Me Then _app.ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Worksheet
        Friend Const MaxRows As Integer = 1048576, MaxColumns As Integer = 16384

        Friend ReadOnly Book As Workbook
        Friend ReadOnly Values As New Dictionary(Of (Row As Integer, Column As Integer), Object)
        Friend ReadOnly ColumnWidths As New Dictionary(Of Integer, Object)
        ''' <summary>Alignment, font colour and merges, keyed by kind and area, e.g. "Merge|R1C1:R1C5".</summary>
        Friend ReadOnly Formats As New Dictionary(Of String, Object)
        Friend ActiveRow As Integer = 1, ActiveColumn As Integer = 1

        Friend Sub New(book As Workbook)
            Me.Book = book
        End Sub

        Public Property Name As String

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, MaxRows, MaxColumns)
            End Get
        End Property

        ''' <summary>
        ''' Writes rows 1 to the last used row, each as cells A to the last used column joined by tabs
        ''' (empty cells empty). The file name is used as given; an existing file is overwritten.
        ''' </summary>
        Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                          Optional CreateBackup As Object = Nothing, Optional AddToMru As Object = Nothing,
                          Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing,
                          Optional Local As Object = Nothing)
            Dim lastRow = Values.Keys.Select(Function(k) k.Row).DefaultIfEmpty(0).Max()
            Dim lastColumn = Values.Keys.Select(Function(k) k.Column).DefaultIfEmpty(0).Max()
            Dim lines As New List(Of String)
            For r = 1 To lastRow
                Dim fields(lastColumn - 1) As String
                For c = 1 To lastColumn
                    Dim v As Object = Nothing
                    fields(c - 1) = If(Values.TryGetValue((r, c), v) AndAlso v IsNot Nothing, v.ToString(), "")
                Next
                lines.Add(String.Join(vbTab, fields))
            Next
            File.WriteAllLines(CStr(Filename), lines)
        End Sub
    End Class

    ''' <summary>A rectangle of cells on one sheet, rows and columns 1-based.</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row1, _col1, _row2, _col2 As Integer

        Friend Sub New(sheet As Worksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            If row1 < 1 OrElse col1 < 1 OrElse row2 > Worksheet.MaxRows OrElse col2 > Worksheet.MaxColumns Then
                Throw New ArgumentException("The range is outside the sheet.")
            End If
            _sheet = sheet
            _row1 = row1 : _col1 = col1 : _row2 = row2 : _col2 = col2
        End Sub

        ''' <summary>
        ''' Cells addressed relative to this range's top-left cell, as in Excel: from A3,
        ''' Range("A2", "B2") is A4:B4. Each argument is a cell ("B2") or an area ("A1:E1").
        ''' </summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim text = CStr(Cell1) & If(Cell2 Is Nothing, "", ":" & CStr(Cell2))
                Dim cells = text.Split(":"c).Select(AddressOf ParseCell).ToList()
                Return New Range(_sheet, _row1 - 1 + cells.Min(Function(p) p.Row), _col1 - 1 + cells.Min(Function(p) p.Column),
                                 _row1 - 1 + cells.Max(Function(p) p.Row), _col1 - 1 + cells.Max(Function(p) p.Column))
            End Get
        End Property

        Private Shared Function ParseCell(address As String) As (Row As Integer, Column As Integer)
            Dim s = address.Replace("$", "").Trim().ToUpperInvariant()
            Dim i = 0, column = 0, row = 0
            Do While i < s.Length AndAlso s(i) >= "A"c AndAlso s(i) <= "Z"c
                column = column * 26 + AscW(s(i)) - AscW("A"c) + 1
                i += 1
            Loop
            If column = 0 OrElse Not Integer.TryParse(s.Substring(i), row) OrElse row < 1 Then
                Throw New ArgumentException("Not a cell address: " & address)
            End If
            Return (row, column)
        End Function

        Public Function Offset(Optional RowOffset As Integer = 0, Optional ColumnOffset As Integer = 0) As Range
            Return New Range(_sheet, _row1 + RowOffset, _col1 + ColumnOffset, _row2 + RowOffset, _col2 + ColumnOffset)
        End Function

        ''' <summary>Makes the top-left cell the active cell of the sheet.</summary>
        Public Sub Activate()
            _sheet.ActiveRow = _row1
            _sheet.ActiveColumn = _col1
        End Sub

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(_sheet, 1, _col1, Worksheet.MaxRows, _col2)
            End Get
        End Property

        ''' <summary>
        ''' Gets the top-left value. An array fills the cells left to right, then row by row (as far
        ''' as it goes); any other value goes into every cell.
        ''' </summary>
        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue((_row1, _col1), v)
                Return v
            End Get
            Set(value As Object)
                Dim width = _col2 - _col1 + 1, count = CLng(width) * (_row2 - _row1 + 1)
                If TypeOf value Is Array Then
                    Dim i = 0L
                    For Each item In DirectCast(value, Array)
                        If i >= count Then Exit For
                        _sheet.Values((_row1 + CInt(i \ width), _col1 + CInt(i Mod width))) = item
                        i += 1
                    Next
                Else
                    For r = _row1 To _row2
                        For c = _col1 To _col2
                            _sheet.Values((r, c)) = value
                        Next
                    Next
                End If
            End Set
        End Property

        ''' <summary>Text put in the cells as it is; no formulas are worked out.</summary>
        Public Property FormulaR1C1 As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = value
            End Set
        End Property

        ''' <summary>Width of the first column (8.43 unless set); setting it sets every column of the range.</summary>
        Public Property ColumnWidth As Object
            Get
                Dim w As Object = Nothing
                Return If(_sheet.ColumnWidths.TryGetValue(_col1, w), w, 8.43)
            End Get
            Set(value As Object)
                For c = _col1 To _col2
                    _sheet.ColumnWidths(c) = value
                Next
            End Set
        End Property

        Public Property HorizontalAlignment As Object
            Get
                Return Format("HorizontalAlignment")
            End Get
            Set(value As Object)
                Format("HorizontalAlignment") = value
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public Sub Merge(Optional Across As Object = Nothing)
            Format("Merge") = True
        End Sub

        ''' <summary>A stored format of exactly this area (alignment, font colour, merge).</summary>
        Friend Property Format(kind As String) As Object
            Get
                Dim v As Object = Nothing
                _sheet.Formats.TryGetValue($"{kind}|R{_row1}C{_col1}:R{_row2}C{_col2}", v)
                Return v
            End Get
            Set(value As Object)
                _sheet.Formats($"{kind}|R{_row1}C{_col1}:R{_row2}C{_col2}") = value
            End Set
        End Property
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        ''' <summary>Kept for the range, as VB's RGB() gives it; never drawn.</summary>
        Public Property Color As Object
            Get
                Return _range.Format("Font.Color")
            End Get
            Set(value As Object)
                _range.Format("Font.Color") = value
            End Set
        End Property
    End Class

End Namespace
