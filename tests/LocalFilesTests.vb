Imports System.IO
Imports CFDI33MiniPrinter
Imports Janus.Windows.GridEX

''' <summary>Local files, the XML view, and grouping and filtering.</summary>
<Collection("UI")>
Public Class LocalFilesTests
    Implements IDisposable

    ''' <summary>Picks path in the browser dialog by expanding its tree, as a user would, then clicks Abrir.</summary>
    Public Shared Sub Pick(browser As frmBrowser, path As String)
        ' Node tags are full paths joined with "/". The search starts from the root node whose
        ' tag, followed by "/", is a prefix of path. If no node matches, First throws, and Ui's
        ' Answer records that as "Answer failed".
        Dim node As TreeNode = browser.tv.Nodes.Cast(Of TreeNode)().First(Function(n) path.StartsWith(CStr(n.Tag) & "/"))
        ' Each pass descends one level, to the child that is either path itself or an ancestor of
        ' it. The loop stops when the node's tag equals path.
        While CStr(node.Tag) <> path
            node.Expand()
            node = node.Nodes.Cast(Of TreeNode)().First(Function(n) path = CStr(n.Tag) OrElse path.StartsWith(CStr(n.Tag) & "/"))
        End While
        browser.tv.SelectedNode = node
        browser.btnOK.PerformClick()
    End Sub

    ''' <summary>Opens the main window and loads path through Archivos locales.</summary>
    Public Shared Function LoadLocal(path As String) As frmMain
        Dim frm As frmMain = Nothing
        Run(Sub()
                frm = MainForm()
                frm.Show()
                ' DoEvents lets the newly shown window process its pending messages before the
                ' button is clicked.
                Application.DoEvents()
                ' This is registered before the click. The grid asserts made right after the click
                ' rely on the browser having been answered by then.
                Answer(Of frmBrowser)(Sub(b) Pick(b, path))
                frm.btnLocal.PerformClick()
            End Sub)
        Return frm
    End Function

    ''' <summary>
    ''' The folder holds five invoices, but only a.xml, sub/b.xml and sub/c.xml are stamped CFDI
    ''' 3.3. The files in sub also check that the listing includes subfolders.
    ''' </summary>
    Private Shared Function Folder() As String
        Dim root As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(root, "sub"))
        File.WriteAllText(Path.Combine(root, "a.xml"), Invoice("11111111-1111-1111-1111-111111111111", "2018-03-01T09:00:00"))
        File.WriteAllText(Path.Combine(root, "sub", "b.xml"), Invoice("22222222-2222-2222-2222-222222222222", "2018-03-02T09:00:00", formaPago:="01", total:="2320.50", rfcEmisor:="BBB010101BBB"))
        File.WriteAllText(Path.Combine(root, "sub", "c.xml"), Invoice("33333333-3333-3333-3333-333333333333", "2018-03-03T09:00:00", formaPago:="ZZ", total:="580.25", rfcEmisor:="BBB010101BBB"))
        File.WriteAllText(Path.Combine(root, "v32.xml"), Invoice("44444444-4444-4444-4444-444444444444", version:="3.2"))
        File.WriteAllText(Path.Combine(root, "sub", "unstamped.xml"), Invoice("55555555-5555-5555-5555-555555555555", stamped:=False))
        Return root
    End Function

    <Fact>
    Public Sub LocalFolder_ListsStampedCfdi33Only()
        Dim frm As frmMain = LoadLocal(Folder())
        Run(Sub()
                Dim g As GridEX = frm.grid
                Assert.Equal(3, g.RowCount)
                Dim byUuid As New Dictionary(Of String, GridEXRow)
                ' Rows are visited by moving g.Row and are keyed by UUID, so the test does not
                ' depend on the grid's row order.
                For i As Integer = 0 To 2
                    g.Row = i
                    byUuid(g.CurrentRow.Cells("UUID").Text) = g.CurrentRow
                Next
                Assert.Equal({"11111111-1111-1111-1111-111111111111", "22222222-2222-2222-2222-222222222222", "33333333-3333-3333-3333-333333333333"}, byUuid.Keys.OrderBy(Function(k) k))
                Dim b As GridEXRow = byUuid("22222222-2222-2222-2222-222222222222")
                Assert.Equal("2,320.50", b.Cells("Total").Text)
                ' The Fecha attribute 2018-03-02T09:00:00 is shown as day/month/year without a
                ' time.
                Assert.Equal("02/03/2018", b.Cells("Fecha").Text)
                Assert.Equal("BBB010101BBB", b.Cells("EmisorRFC").Text)
                Assert.Equal("01 - Efectivo", b.Cells("FormaPago").Text)
                ' The unknown code ZZ is shown bare, with no " - description" suffix.
                Assert.Equal("ZZ", byUuid("33333333-3333-3333-3333-333333333333").Cells("FormaPago").Text)
                ' When several files are loaded, no row starts checked and Print stays disabled.
                ' LocalFile_SingleInvoiceIsChecked shows the opposite for one file.
                Assert.Empty(g.GetCheckedRows())
                Assert.False(frm.btnPrint.Enabled)
                Dim totals As DataGridView = CType(g.Controls.Find("TotalRow", True).Single(), DataGridView)
                ' The totals row sums the listed invoices: 1,160.00 + 2,320.50 + 580.25 =
                ' 4,060.75. Archivo holds the count of files, 3.
                Assert.Equal("4,060.75", totals.Rows(0).Cells("Total").Value)
                Assert.Equal("3", totals.Rows(0).Cells("Archivo").Value)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LocalFile_SingleInvoiceIsChecked()
        Dim file As String = Path.Combine(NewFolder(), "one.xml")
        IO.File.WriteAllText(file, Invoice("66666666-6666-6666-6666-666666666666"))
        Dim frm As frmMain = LoadLocal(file)
        Run(Sub()
                Assert.Equal(1, frm.grid.RowCount)
                Assert.Single(frm.grid.GetCheckedRows())
                Assert.True(frm.btnPrint.Enabled)
                ' The default FormaPago 03 is shown with its description.
                Assert.Equal("03 - Transferencia electrónica de fondos", frm.grid.GetCheckedRows()(0).Cells("FormaPago").Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LocalCancel_LeavesEmptyGrid()
        Run(Sub()
                Dim frm As frmMain = MainForm()
                frm.Show()
                ' Cancelling the browser must leave the grid empty and show no message.
                Answer(Of frmBrowser)(Sub(b) b.btnCancel.PerformClick())
                frm.btnLocal.PerformClick()
                Assert.Equal(0, frm.grid.RowCount)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub XmlView_EnterOrDoubleClickShowsXmlAndWordWrapToggles()
        Dim frm As frmMain = LoadLocal(Folder())
        Run(Sub()
                Dim records As DataGridView = CType(frm.grid.Controls.Find("Records", True).Single(), DataGridView)
                frm.grid.Row = 0
                ' &H100 is WM_KEYDOWN with Enter as its key. It is fed through PreProcessMessage,
                ' the path a pressed key takes before the control handles it.
                Dim enter As Message = Message.Create(records.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
                records.PreProcessMessage(enter)
                Assert.True(frm.tpXML.Selected)
                ' The XML tab shows the XML column of the current row.
                Assert.Equal(CStr(frm.grid.GetValue("XML")), frm.fctbXML.Text)
                Assert.Contains("tfd:TimbreFiscalDigital", frm.fctbXML.Text)

                ' The test switches back to the files tab, so the next assert proves that the
                ' double-click reselects the XML tab.
                frm.tpFiles.Selected = True
                frm.grid.Row = 2
                ' The protected OnCellDoubleClick is called for cell (1, 2), matching the row just
                ' selected.
                GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(records, {New DataGridViewCellEventArgs(1, 2)})
                Assert.True(frm.tpXML.Selected)
                Assert.Equal(CStr(frm.grid.GetValue("XML")), frm.fctbXML.Text)

                frm.chkWordwrap.Checked = True
                Assert.True(frm.fctbXML.WordWrap)
                frm.chkWordwrap.Checked = False
                Assert.False(frm.fctbXML.WordWrap)
            End Sub)
    End Sub

    <Fact>
    Public Sub Grouping_HeaderDroppedGroupsAndFilterRowFilters()
        Dim frm As frmMain = LoadLocal(Folder())
        Run(Sub()
                Dim g As GridEX = frm.grid
                Dim box As Control = g.Controls.Find("GroupByBox", True).Single()
                ' The drag data is the column key EmisorRFC. Dropping it on the group-by box
                ' groups the rows by issuer.
                Dim drop As New DragEventArgs(New DataObject("EmisorRFC"), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)
                GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {drop})
                ' There are two issuers: AAA010101AAA for a.xml, and BBB010101BBB for b.xml and
                ' c.xml. Collapsed, the grid shows two group headers.
                Assert.Equal(2, g.RowCount)
                g.Row = 1
                Assert.Equal(RowType.GroupHeader, g.CurrentRow.RowType)
                frm.chkExpand.Checked = True
                ' Expanded, the grid shows 2 group headers plus 3 records, giving 5 rows.
                Assert.Equal(5, g.RowCount)
                frm.chkExpand.Checked = False
                Assert.Equal(2, g.RowCount)

                Dim filterRow As DataGridView = CType(g.Controls.Find("FilterRow", True).Single(), DataGridView)
                ' Of the formatted totals 1,160.00, 2,320.50 and 580.25, only 2,320.50 contains
                ' "2,3". That leaves one header and one record when expanded.
                filterRow.Rows(0).Cells("Total").Value = "2,3"
                frm.chkExpand.Checked = True
                Assert.Equal(2, g.RowCount)
                g.Row = 1
                Assert.Equal("22222222-2222-2222-2222-222222222222", g.CurrentRow.Cells("UUID").Text)
            End Sub)
        Assert.Empty(Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMainForm()
    End Sub
End Class
