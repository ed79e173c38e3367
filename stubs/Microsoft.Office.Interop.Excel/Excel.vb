' Stand-in for Excel: there is no Excel and no COM here. It holds only the members that
' Results.OpenExcel calls. Workbooks.Open really reads the comma-delimited file into the first
' sheet's rows and cells, and says on the console which file it opened and how many rows it read.
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Dim Book As New Workbook
            Dim Sheet As New Worksheet
            Using Parser As New FileIO.TextFieldParser(Filename)
                Parser.SetDelimiters(",")
                Parser.TrimWhiteSpace = False
                While Not Parser.EndOfData
                    Sheet.Rows.Add(Parser.ReadFields())
                End While
            End Using
            Book.Sheets.Add(Sheet)
            Console.WriteLine("Excel stand-in opened " & Filename & ": " & Sheet.Rows.Count & " rows")
            Return Book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Sheets As New List(Of Worksheet)

        ' Sheets are numbered from 1, as in Excel.
        Public ReadOnly Property Worksheets(ByVal Index As Integer) As Worksheet
            Get
                Return Sheets(Index - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        ' One string array a row, one string a cell.
        Public ReadOnly Rows As New List(Of String())
    End Class
End Namespace
