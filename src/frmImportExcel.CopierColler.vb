Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    Private Sub frmImportExcel_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs on every activation, so the shared reference always points at the form focused
        ' last.
        frmPrincipal.ACTIVE_FORM = Me
    End Sub

    Public Sub COPYY()

        ' Only the selected cells are copied, in the tab-separated form that spreadsheets accept
        ' on paste.
        Dim dataInClipboard As DataObject = dtgvImportFromExcel.GetClipboardContent
        Clipboard.SetDataObject(dataInClipboard)

    End Sub

    Public Sub PASTEE()

        Dim str As String

        'Copy the current clipboard into "str".
        str = Clipboard.GetText
        Dim i, j, ii, jj As Integer
        Dim pastedRows() As String
        Dim pastedColumns() As String

        If str <> "" Then

            'Remove carriage returns.
            Dim strChar As Char() = str.ToCharArray
            str = ""
            For i = 0 To strChar.Length - 1 Step 1
                ' Dropping every CR turns Windows CRLF line ends into plain LF for the split
                ' below, so the last cell of each row does not keep a trailing CR.
                If strChar(i) <> ControlChars.Cr Then
                    str = str & strChar(i)
                End If
            Next i

            'Read all lines (accordinf to rows).
            pastedRows = str.Split(ControlChars.Lf)

            'Add rows for all rows to be pasted.
            dtgvImportFromExcel.RowCount = pastedRows.Length
            'i is the counter for actual rows, ii is the counter for clipboard rows.
            'j is the counter for actual columns, jj is the counter for clipboard columns.
            'i and j are initially the position of the cell to start pasting.

            i = 0
            ' Pasting always starts at the top-left cell. Setting RowCount to the pasted line
            ' count has already cut or grown the grid, so earlier contents are overwritten or
            ' dropped.
            j = 0
            ii = 0

            ' The first empty line ends the whole paste, not just that row. Any rows after a blank
            ' line stay empty.
            Do While ii <> pastedRows.Length

                'For each (not empty i.e. enough) row in the Clipboard add values for each column in the excel sheet.

                If i < dtgvImportFromExcel.RowCount AndAlso pastedRows(ii).Length > 0 Then

                    'Split the clipboard row (according to columns).
                    pastedColumns = pastedRows(ii).Split(Chr(Keys.Tab))
                    'Check if actual column count is higher than the number of coulmns in the excel sheet.

                    If pastedColumns.Length > dtgvImportFromExcel.ColumnCount Then
                        ' Columns only grow to the widest row seen so far. They never shrink.
                        dtgvImportFromExcel.ColumnCount = pastedColumns.Length
                    End If
                    jj = 0

                    'For each row in the Clipboard add items for each column.
                    Do While jj < pastedColumns.GetLength(0)
                        If j + jj < dtgvImportFromExcel.ColumnCount Then
                            ' Each cell text is converted to its column's ValueType. A value that
                            ' fails to convert throws, leaving the rows before it already filled.
                            dtgvImportFromExcel.Item(j + jj, i).Value = Convert.ChangeType(pastedColumns(jj), dtgvImportFromExcel.Item(j + jj, i).ValueType)
                        Else
                            Exit Do
                        End If
                        jj += 1
                    Loop
                Else
                    'If more rows in Clipboard, than ExcelSheet have.
                    Exit Do
                End If

                i += 1
                ii += 1
            Loop

            ' Spreadsheet text ends with a line feed, so the last split element is empty and its
            ' grid row is removed here; the grid's own copy ends without one and keeps every row.
            If pastedRows(pastedRows.Length - 1) = "" Then dtgvImportFromExcel.Rows.RemoveAt(dtgvImportFromExcel.Rows.Count - 1)

        End If

    End Sub

End Class
