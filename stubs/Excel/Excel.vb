' Stand-in for Office Excel's interop assembly (Microsoft.Office.Interop.Excel), which 009 calls in
' HelperClass.SaveDataToExcel, MK.DataToExecl (exports), MtoDForm.ProductExecltoData and
' ImportsMember.MemberExecltoData (imports). No Excel here: a workbook keeps the cells it is given,
' SaveAs writes its first sheet to the named file as tab-separated text, and Workbooks.Open reads
' such a file back into the cells.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel
    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly _Workbooks As New Workbooks

        Public Property Visible As Boolean

        ''' <summary>Whether Excel would ask (save changes, overwrite): no prompt is ever shown here.</summary>
        Public Property DisplayAlerts As Boolean = True

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _Workbooks
            End Get
        End Property

        ''' <summary>The cells of the active sheet: the first sheet of the workbook added or opened last.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return _Workbooks.Active.FirstSheet.Cells
            End Get
        End Property

        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Friend Active As Workbook

        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Active = New Workbook
            Return Active
        End Function

        Public Function Open(ByVal Filename As String) As Workbook
            Active = New Workbook
            Active.FirstSheet.Load(Filename)
            Return Active
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _Worksheets As New Sheets

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _Worksheets
            End Get
        End Property

        Friend ReadOnly Property FirstSheet As Worksheet
            Get
                Return _Worksheets.Item(1)
            End Get
        End Property

        Public Sub SaveAs(ByVal Filename As String)
            FirstSheet.Save(Filename)
        End Sub

        ''' <summary>Writes nothing: the cells reach a file only through SaveAs, so SaveChanges (False: discard) changes nothing here.</summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly Sheet1 As New Worksheet

        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                If CInt(Index) <> 1 Then Throw New COMException("Invalid index.")
                Return Sheet1
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of Point, Object)

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        ''' <summary>The block from the first to the last row and column holding a value.</summary>
        Public ReadOnly Property UsedRange As Range
            Get
                If Values.Count = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Dim top = Values.Keys.Min(Function(p) p.Y), left = Values.Keys.Min(Function(p) p.X)
                Return New Range(Me, top, left, Values.Keys.Max(Function(p) p.Y) - top + 1, Values.Keys.Max(Function(p) p.X) - left + 1)
            End Get
        End Property

        ' Tab-separated rows; a value holding a tab, line break or quote is quoted, quotes doubled.
        Friend Sub Save(ByVal fileName As String)
            Dim text As New StringBuilder
            If Values.Count > 0 Then
                For r = 1 To Values.Keys.Max(Function(p) p.Y)
                    Dim fields As New List(Of String)
                    For c = 1 To Values.Keys.Max(Function(p) p.X)
                        Dim v As Object = Nothing
                        Dim s As String = If(Values.TryGetValue(New Point(c, r), v), Convert.ToString(v), "")
                        If s.IndexOfAny(New Char() {ControlChars.Tab, ControlChars.Cr, ControlChars.Lf, """"c}) >= 0 Then s = """" & s.Replace("""", """""") & """"
                        fields.Add(s)
                    Next
                    text.Append(String.Join(ControlChars.Tab, fields)).Append(ControlChars.CrLf)
                Next
            End If
            File.WriteAllText(fileName, text.ToString(), Encoding.UTF8)
        End Sub

        Friend Sub Load(ByVal fileName As String)
            Dim text As String = File.ReadAllText(fileName)
            Dim r = 1, c = 1, i = 0
            Dim field As New StringBuilder
            While i <= text.Length
                Dim ch As Char = If(i < text.Length, text(i), ControlChars.Lf)
                If ch = """"c AndAlso field.Length = 0 Then
                    i += 1
                    While i < text.Length AndAlso Not (text(i) = """"c AndAlso (i + 1 >= text.Length OrElse text(i + 1) <> """"c))
                        If text(i) = """"c Then i += 1
                        field.Append(text(i))
                        i += 1
                    End While
                ElseIf ch = ControlChars.Tab OrElse ch = ControlChars.Lf Then
                    If field.Length > 0 Then Values(New Point(c, r)) = field.ToString()
                    field.Clear()
                    If ch = ControlChars.Tab Then c += 1 Else r += 1 : c = 1
                ElseIf ch <> ControlChars.Cr Then
                    field.Append(ch)
                End If
                i += 1
            End While
        End Sub
    End Class

    ''' <summary>A block of a sheet's cells; Cells(r, c) is the cell at row r, column c of the block.</summary>
    Public Class Range
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Top, Left, Height, Width As Integer
        Private ReadOnly CountOf As Integer  ' 0 cells, 1 rows, 2 columns

        Friend Sub New(ByVal sheet As Worksheet, ByVal top As Integer, ByVal left As Integer, ByVal height As Integer, ByVal width As Integer, Optional ByVal countOf As Integer = 0)
            Me.Sheet = sheet : Me.Top = top : Me.Left = left : Me.Height = height : Me.Width = width : Me.CountOf = countOf
        End Sub

        ''' <summary>Reads give the cell; a write sets the cell's value.</summary>
        Default Public Property Item(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Object
            Get
                Return New Range(Sheet, Top + RowIndex - 1, Left + ColumnIndex - 1, 1, 1)
            End Get
            Set(ByVal value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ''' <summary>The value of the block's first cell; Nothing when it is empty. A text starting with
        ''' an apostrophe is kept as the text after it, as Excel does.</summary>
        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                Sheet.Values.TryGetValue(New Point(Left, Top), v)
                Return v
            End Get
            Set(ByVal v As Object)
                If TypeOf v Is String AndAlso CStr(v).StartsWith("'") Then v = CStr(v).Substring(1)
                If v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                    Sheet.Values.Remove(New Point(Left, Top))
                Else
                    Sheet.Values(New Point(Left, Top)) = v
                End If
            End Set
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet, Top, Left, Height, Width, 1)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Sheet, Top, Left, Height, Width, 2)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return If(CountOf = 1, Height, If(CountOf = 2, Width, Height * Width))
            End Get
        End Property
    End Class
End Namespace
