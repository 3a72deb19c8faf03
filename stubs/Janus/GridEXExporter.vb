' Part of the stand-in for the Janus controls (see GridEX.vb): writes a GridEX's records to an
' Excel 2003 XML spreadsheet (SpreadsheetML).
Imports System.IO
Imports System.Xml

Namespace Janus.Windows.GridEX.Export

    Public Enum ExportMode
        AllRows
    End Enum

    Public Class GridEXExporter
        Implements IDisposable

        Private Const SS As String = "urn:schemas-microsoft-com:office:spreadsheet"

        Public Property SheetName As String = "Sheet1"
        Public Property GridEX As GridEX
        Public Property IncludeExcelProcessingInstruction As Boolean
        Public Property IncludeHeaders As Boolean
        ''' <summary>
        ''' Export never reads IncludeChildTables, IncludeCollapsedRows or ExportMode in this stub,
        ''' so the workbook comes out the same whatever they hold, whereas the Janus exporter uses
        ''' them to choose which tables and rows it writes.
        ''' </summary>
        Public Property IncludeChildTables As Boolean
        Public Property IncludeCollapsedRows As Boolean
        Public Property IncludeFormatStyle As Boolean
        Public Property ExportMode As ExportMode

        ''' <summary>One worksheet: the visible columns' headers, then one row per record.</summary>
        Public Sub Export(stream As Stream)
            Dim columns As List(Of GridEXColumn) = GridEX.RootTable.Columns.Where(Function(c) c.Visible).ToList()
            Using w As XmlWriter = XmlWriter.Create(stream, New XmlWriterSettings With {.Indent = True, .CloseOutput = False})
                w.WriteStartDocument()
                If IncludeExcelProcessingInstruction Then w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("Workbook", SS)
                w.WriteAttributeString("xmlns", "ss", Nothing, SS)
                If IncludeFormatStyle Then
                    w.WriteStartElement("Styles", SS)
                    For Each col As GridEXColumn In columns.Where(Function(c) c.FormatString <> "")
                        w.WriteStartElement("Style", SS)
                        w.WriteAttributeString("ID", SS, col.Key)
                        w.WriteStartElement("NumberFormat", SS)
                        w.WriteAttributeString("Format", SS, ExcelFormat(col.FormatString))
                        w.WriteEndElement()
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                End If
                w.WriteStartElement("Worksheet", SS)
                w.WriteAttributeString("Name", SS, SheetName)
                w.WriteStartElement("Table", SS)
                If IncludeHeaders Then
                    w.WriteStartElement("Row", SS)
                    For Each col As GridEXColumn In columns
                        WriteCell(w, "String", col.Key, Nothing)
                    Next
                    w.WriteEndElement()
                End If
                For Each r As GridEXRow In GridEX.ShownRecords()
                    w.WriteStartElement("Row", SS)
                    For Each col As GridEXColumn In columns
                        WriteValue(w, r.Data(col.Key), If(IncludeFormatStyle AndAlso col.FormatString <> "", col.Key, Nothing))
                    Next
                    w.WriteEndElement()
                Next
                w.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub WriteValue(w As XmlWriter, value As Object, style As String)
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.DBNull
                    WriteCell(w, Nothing, Nothing, style)
                Case TypeCode.DateTime
                    WriteCell(w, "DateTime", CDate(value).ToString("yyyy-MM-ddTHH:mm:ss.fff"), style)
                Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                    WriteCell(w, "Number", Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), style)
                Case TypeCode.Boolean
                    WriteCell(w, "Boolean", If(CBool(value), "1", "0"), style)
                Case Else
                    WriteCell(w, "String", value.ToString(), style)
            End Select
        End Sub

        Private Shared Sub WriteCell(w As XmlWriter, dataType As String, text As String, style As String)
            w.WriteStartElement("Cell", SS)
            If style IsNot Nothing Then w.WriteAttributeString("StyleID", SS, style)
            If dataType IsNot Nothing Then
                w.WriteStartElement("Data", SS)
                w.WriteAttributeString("Type", SS, dataType)
                w.WriteString(text)
                w.WriteEndElement()
            End If
            w.WriteEndElement()
        End Sub

        ''' <summary>A .NET format string as Excel writes it: N2 is #,##0.00, dd/MM/yyyy is dd/mm/yyyy.</summary>
        Private Shared Function ExcelFormat(format As String) As String
            If format.Length = 2 AndAlso format(0) = "N"c AndAlso Char.IsDigit(format(1)) Then
                Return "#,##0" & If(format(1) = "0"c, "", "." & New String("0"c, Val(format(1))))
            End If
            Return format.Replace("MM", "mm").Replace("HH", "hh").Replace("T", "\T")
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
