' Stand-in for Microsoft Excel, a host program that can't be had here. Started with a spreadsheet
' file, it opens it and reports each worksheet with its rows and columns, on its output and in
' Excel.log beside it.
Imports System.IO
Imports System.Xml

Module Excel
    Function Main(args As String()) As Integer
        Dim doc As New XmlDocument()
        doc.Load(args(0))
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
        For Each sheet As XmlElement In doc.SelectNodes("/ss:Workbook/ss:Worksheet", ns)
            Dim rows As XmlNodeList = sheet.SelectNodes("ss:Table/ss:Row", ns)
            Dim columns As Integer = 0
            For Each row As XmlElement In rows
                columns = Math.Max(columns, row.SelectNodes("ss:Cell", ns).Count)
            Next
            Dim report As String = String.Format("{0}: worksheet {1}, {2} rows, {3} columns", args(0), sheet.GetAttribute("Name", ns.LookupNamespace("ss")), rows.Count, columns)
            Console.WriteLine(report)
            File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Excel.log"), report & Environment.NewLine)
        Next
        Return 0
    End Function
End Module
