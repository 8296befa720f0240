' Stand-in for Microsoft Excel's interop (Microsoft.Office.Interop.Excel, Microsoft.Office.Core):
' no Excel or COM here. It holds only what Module1's writexls and WriteXlsList call, early and late
' bound. Cells are kept in memory as they are set; Workbook.SaveAs writes the sheet to the named file
' as UTF-8 tab-separated text, one sheet row a line from row 1 to the last used row (empty rows as
' empty lines), each line up to its last used column. LanguageSettings.LanguageID answers the current
' UI culture's LCID. Fonts, column formats, shapes and selections only keep their values.
Namespace Global.Microsoft.Office.Core
    Public Enum MsoAppLanguageID
        msoLanguageIDUI = 2
    End Enum

    Public Class LanguageSettings
        Public ReadOnly Property LanguageID(ByVal Id As MsoAppLanguageID) As Integer
            Get
                Return System.Globalization.CultureInfo.CurrentUICulture.LCID
            End Get
        End Property
    End Class
End Namespace

Namespace Global.Microsoft.Office.Interop.Excel
    Public Enum Constants
        xlRight = -4152
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public Property Selection As Object
        Public ReadOnly Property LanguageSettings As New Microsoft.Office.Core.LanguageSettings
        Public ReadOnly Property Workbooks As Workbooks

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        Public Function Add(ByVal Template As Object) As Workbook
            Return New Workbook(App)
        End Function
    End Class

    Public Class Workbook
        ' One sheet; Item(1) is it, as Excel counts from 1.
        Public ReadOnly Property Sheets As New Microsoft.VisualBasic.Collection

        Friend Sub New(ByVal app As Application)
            Sheets.Add(New Worksheet(app))
        End Sub

        Public Sub SaveAs(ByVal Filename As String)
            Dim rows = CType(Sheets(1), Worksheet).Grid.Values.Where(Function(x) Convert.ToString(x.Value) <> "").ToLookup(Function(x) x.Row)
            Dim lines As New List(Of String)
            For r As Integer = 1 To rows.Select(Function(g) g.Key).DefaultIfEmpty().Max()
                Dim line(rows(r).Select(Function(x) x.Column).DefaultIfEmpty().Max() - 1) As String
                For Each x As Range In rows(r)
                    line(x.Column - 1) = Convert.ToString(x.Value)
                Next
                lines.Add(String.Join(vbTab, line))
            Next
            System.IO.File.WriteAllLines(Filename, lines, System.Text.Encoding.UTF8)
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly App As Application
        Friend ReadOnly Grid As New Dictionary(Of (Integer, Integer), Range)
        Private ReadOnly Cols As New Dictionary(Of Integer, Range)
        Public ReadOnly Property Cells As Range
        Public ReadOnly Property Shapes As Shapes

        Friend Sub New(ByVal app As Application)
            Me.App = app
            Cells = New Range(Me, 1, 1)
            Shapes = New Shapes(app)
        End Sub

        Friend Function Cell(ByVal r As Integer, ByVal c As Integer) As Range
            If Not Grid.ContainsKey((r, c)) Then Grid((r, c)) = New Range(Me, r, c)
            Return Grid((r, c))
        End Function

        Public ReadOnly Property Columns(ByVal Index As Integer) As Range
            Get
                If Not Cols.ContainsKey(Index) Then Cols(Index) = New Range(Me, 0, Index)
                Return Cols(Index)
            End Get
        End Property

        ' An address such as "A5": column letters, then the row.
        Public ReadOnly Property Range(ByVal Cell1 As Object) As Excel.Range
            Get
                Dim a As String = CStr(Cell1), k As Integer, c As Integer
                Do While Char.IsLetter(a(k))
                    c = c * 26 + AscW(Char.ToUpperInvariant(a(k))) - 64
                    k += 1
                Loop
                Return Cell(CInt(a.Substring(k)), c)
            End Get
        End Property
    End Class

    ' A cell, a column (Row 0), or the sheet's Cells, whose default Item(row, column) gives a cell and
    ' whose assignment sets that cell's Value.
    Public Class Range
        Private ReadOnly Sheet As Worksheet
        Friend ReadOnly Row As Integer, Column As Integer
        Public Property Value As Object
        Public ReadOnly Property Font As New Font
        Public Property NumberFormat As Object
        Public Property ColumnWidth As Object
        Public Property HorizontalAlignment As Object

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer)
            Me.Sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        Default Public Property Item(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Object
            Get
                Return Sheet.Cell(Row + RowIndex - 1, Column + ColumnIndex - 1)
            End Get
            Set(ByVal value As Object)
                Sheet.Cell(Row + RowIndex - 1, Column + ColumnIndex - 1).Value = value
            End Set
        End Property

        ' Points, with every column 48 wide and every row 15 high.
        Public ReadOnly Property Left As Double
            Get
                Return (Column - 1) * 48
            End Get
        End Property

        Public ReadOnly Property Top As Double
            Get
                Return (Row - 1) * 15
            End Get
        End Property

        Public Sub [Select]()
            Sheet.App.Selection = Me
        End Sub
    End Class

    Public Class Font
        Public Property Bold As Boolean
        Public Property Size As Double
    End Class

    Public Class Shapes
        Private ReadOnly App As Application

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        Public Function AddLine(ByVal BeginX As Single, ByVal BeginY As Single, ByVal EndX As Single, ByVal EndY As Single) As Shape
            Return New Shape(App)
        End Function
    End Class

    Public Class Shape
        Private ReadOnly App As Application
        Public ReadOnly Property Line As New LineFormat

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        Public ReadOnly Property ShapeRange As Shape
            Get
                Return Me
            End Get
        End Property

        Public Sub [Select]()
            App.Selection = Me
        End Sub
    End Class

    Public Class LineFormat
        Public Property Weight As Single
    End Class
End Namespace
