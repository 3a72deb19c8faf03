' A file-or-folder picker dialog built on a lazily filled tree. On load it sets captions for the
' selected language and builds top-level nodes for the Desktop, Documents, a known-folder path and
' each drive; most of these get an "*Empty*" placeholder child so they show an expand arrow.
' Expanding a node swaps the placeholder for its real, non-hidden subfolders and the files
' matching SearchPattern, and collapsing puts the placeholder back. Selecting a node records its
' path and kind in the privately set properties and copies the path to the clipboard. OK or Enter
' returns DialogResult.OK only when a path is held; otherwise the dialog cancels and clears the
' selection.
Imports System
Imports System.Text
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public Class frmBrowser

    ''' <summary>
    ''' Fills pszPath with the path of the known folder identified by rfid; FillTV calls it once,
    ''' passing no flags and no token.
    ''' </summary>
    Private Declare Function SHGetKnownFolderPath Lib "shell32.dll" (<MarshalAs(UnmanagedType.LPStruct)> ByVal rfid As Guid, ByVal dwFlags As UInt32, ByVal hToken As IntPtr, <MarshalAs(UnmanagedType.LPWStr)> ByRef pszPath As System.Text.StringBuilder) As Integer

    Private _SelectedPath As String = ""
    Private _IsFile As Boolean = False
    Private _IsFolder As Boolean = False
    ''' <summary>
    ''' Passed to every GetFiles call and shown in the title, so it must be set before the form
    ''' loads. It filters files only, never folders.
    ''' </summary>
    Private _SearchPattern As String = "*.*"
    ''' <summary>
    ''' When True, each file node shows the icon associated with its extension instead of the
    ''' generic "File" image.
    ''' </summary>
    Private _UseFileIcons As Boolean = False

    Public Property SelectedPath() As String
        Get
            Return _SelectedPath
        End Get
        Private Set(ByVal value As String)
            _SelectedPath = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by the selection and cancel handlers. IsFile and IsFolder are never both True, and
    ''' both are False whenever SelectedPath is empty.
    ''' </summary>
    Public Property IsFile() As Boolean
        Get
            Return _IsFile
        End Get
        Private Set(ByVal value As Boolean)
            _IsFile = value
        End Set
    End Property

    Public Property IsFolder() As Boolean
        Get
            Return _IsFolder
        End Get
        Private Set(ByVal value As Boolean)
            _IsFolder = value
        End Set
    End Property

    Public Property SearchPattern() As String
        Get
            Return _SearchPattern
        End Get
        Set(ByVal value As String)
            _SearchPattern = value
        End Set
    End Property

    Public Property UseFileIcons() As Boolean
        Get
            Return _UseFileIcons
        End Get
        Set(ByVal value As Boolean)
            _UseFileIcons = value
        End Set
    End Property

    Private Sub frmBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' If Lang matches neither case, the designer captions stay and the title omits the
        ' pattern.
        Select Case Lang
            Case LangSel.SPA
                Me.Text = "Abrir carpeta ó archivo (" + Me.SearchPattern + ")"
                btnOK.Text = "Abrir"
                btnCancel.Text = "Cancelar"

            Case LangSel.ENG
                Me.Text = "Open folder or file (" + Me.SearchPattern + ")"
                btnOK.Text = "Open"
                btnCancel.Text = "Cancel"

        End Select

        FillTV()
    End Sub

    Private Sub tv_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tv.BeforeExpand
        Try
            ' Removes the placeholder, or children left from an earlier expansion, so the listing
            ' is always rebuilt from disk.
            e.Node.Nodes.Clear()
            ' Tag holds the full path for every folder and drive node.
            Dim nDir As DirectoryInfo = New DirectoryInfo(e.Node.Tag.ToString())

            For Each d As DirectoryInfo In nDir.GetDirectories()
                If (d.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
                    Continue For
                End If
                Dim dChild As New TreeNode(d.Name)
                With dChild
                    .Tag = d.FullName
                    .ImageKey = "Folder"
                    .SelectedImageKey = "Folder"
                    ' A placeholder child is added only when the folder has subfolders or matching
                    ' files, so the expand arrow shows without reading deeper levels yet. A folder
                    ' that can't be read is listed without one.
                    Try
                        If d.GetDirectories().Length > 0 OrElse d.GetFiles(SearchPattern).Length > 0 Then
                            .Nodes.Add("*Empty*")
                        End If
                    Catch ex As UnauthorizedAccessException
                    End Try
                End With
                e.Node.Nodes.Add(dChild)
            Next

            ' Files are added after all folders, so folders sort first under each node.
            For Each f As FileInfo In nDir.GetFiles(SearchPattern)
                If (f.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
                    Continue For
                End If
                Dim fChild As New TreeNode(f.Name)
                With fChild
                    .Tag = f.FullName
                    Select Case UseFileIcons
                        Case False
                            .ImageKey = "File"
                            .SelectedImageKey = "File"
                        Case True
                            ' Icons are cached in the image list by extension, so the second
                            ' ".txt" file reuses the icon extracted for the first.
                            If Not imageList1.Images.ContainsKey(f.Extension) Then
                                imageList1.Images.Add(f.Extension, System.Drawing.Icon.ExtractAssociatedIcon(f.FullName))
                            End If
                            .ImageKey = f.Extension
                            .SelectedImageKey = f.Extension
                    End Select
                End With
                e.Node.Nodes.Add(fChild)
            Next
        Catch ex As Exception
            ' Any failure, such as being denied access to the folder itself, is only reported.
            ' Children added before the error stay in the tree.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dropping the children means the next expansion reads the folder again and picks up changes.
    ''' The placeholder is re-added unconditionally, so even an empty folder keeps an expand arrow
    ''' after its first collapse.
    ''' </summary>
    Private Sub tv_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterCollapse
        e.Node.Nodes.Clear()
        e.Node.Nodes.Add("*Empty*")
    End Sub

    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        ' The placeholder node has no Tag, so CStr gives an empty string. Neither check matches
        ' it, which leaves the selection cleared.
        If File.Exists(CStr(e.Node.Tag)) Then
            IsFile = True
            IsFolder = False

            SelectedPath = CStr(e.Node.Tag)
        ElseIf Directory.Exists(CStr(e.Node.Tag)) Then
            IsFile = False
            IsFolder = True
            SelectedPath = CStr(e.Node.Tag)
        Else
            IsFile = False
            IsFolder = False
            SelectedPath = ""
        End If
        ' Keeps the node's icon unchanged while it is highlighted.
        e.Node.SelectedImageKey = e.Node.ImageKey
        If SelectedPath <> "" Then
            Clipboard.SetText(SelectedPath)
        End If
    End Sub

    Private Sub tv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tv.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the OK logic, so pressing it with nothing selected cancels the dialog.
            btnOK_Click(Me, e)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An empty path means nothing valid is selected, so OK behaves like Cancel and resets the
        ' properties.
        Select Case SelectedPath
            Case ""
                btnCancel_Click(Me, e)
            Case Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
        End Select
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        IsFile = False
        IsFolder = False
        SelectedPath = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the roots in a fixed order: Desktop, Documents, the known-folder path, then the
    ''' drives. It then opens the system drive.
    ''' </summary>
    Private Sub FillTV()
        Me.tv.Nodes.Clear()

        'Add Desktop
        Dim sDir As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' The node shows only the last path segment, for example "Desktop" for a path ending in
        ' "\Desktop".
        Dim Desktop As String = Path.GetFileName(sDir)
        Dim nDesktop As New TreeNode(Desktop)
        With nDesktop
            .Tag = sDir
            .ImageKey = "Folder"
            .SelectedImageKey = "Folder"

            Dim nDir As DirectoryInfo = New DirectoryInfo(sDir)
            ' Unlike the per-folder check in tv_BeforeExpand, this read is not wrapped in Try.
            If nDir.GetDirectories().Length > 0 OrElse nDir.GetFiles(SearchPattern).Length > 0 Then
                .Nodes.Add("*Empty*")
            End If
        End With
        Me.tv.Nodes.Add(nDesktop)

        'Add My Documents
        Dim sDir1 As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim MyDocuments As String = Path.GetFileName(sDir1)
        Dim nMyDocuments As New TreeNode(MyDocuments)
        With nMyDocuments
            .Tag = sDir1
            .ImageKey = "Folder"
            .SelectedImageKey = "Folder"

            Dim nDir1 As DirectoryInfo = New DirectoryInfo(sDir1)
            If nDir1.GetDirectories().Length > 0 OrElse nDir1.GetFiles(SearchPattern).Length > 0 Then
                .Nodes.Add("*Empty*")
            End If
        End With
        Me.tv.Nodes.Add(nMyDocuments)

        'Add Downloads
        Dim sbDownloads As New System.Text.StringBuilder(128)
        ' The filled buffer supplies the path stored as this node's Tag.
        SHGetKnownFolderPath(New Guid("374DE290-123F-4565-9164-39C4925E467B"), 0, IntPtr.Zero, sbDownloads)
        Dim downloadsPath As String = sbDownloads.ToString()
        Dim nDownloads As New TreeNode("Downloads")
        With nDownloads
            .Tag = downloadsPath
            .ImageKey = "Folder"
            .SelectedImageKey = "Folder"

            Dim nDir2 As DirectoryInfo = New DirectoryInfo(downloadsPath)
            If nDir2.GetDirectories().Length > 0 OrElse nDir2.GetFiles(SearchPattern).Length > 0 Then
                .Nodes.Add("*Empty*")
            End If
        End With
        Me.tv.Nodes.Add(nDownloads)

        'Add each drive on the computer
        Dim drives As DriveInfo() = DriveInfo.GetDrives()
        For Each di As DriveInfo In drives
            Dim nDrive As New TreeNode(di.Name)
            With nDrive
                .Tag = di.Name
                Select Case di.DriveType
                    Case System.IO.DriveType.CDRom
                        .ImageKey = "CDRom"
                        .SelectedImageKey = "CDRom"
                    Case System.IO.DriveType.Fixed
                        .ImageKey = "Fixed"
                        .SelectedImageKey = "Fixed"
                    Case System.IO.DriveType.Network
                        .ImageKey = "Network"
                        .SelectedImageKey = "Network"
                    Case System.IO.DriveType.Ram
                        .ImageKey = "RAM"
                        .SelectedImageKey = "RAM"
                    Case System.IO.DriveType.Removable
                        .ImageKey = "USB"
                        .SelectedImageKey = "USB"
                    ' These two kinds get no image key, so the tree shows its default image for
                    ' them.
                    Case System.IO.DriveType.Unknown
                    Case System.IO.DriveType.NoRootDirectory
                End Select
                ' Drives always get a placeholder without being read, so an unready drive only
                ' reports a problem when it is expanded.
                .Nodes.Add("*Empty*")
            End With
            Me.tv.Nodes.Add(nDrive)
        Next


        For Each myTreeNode As Object In Me.tv.Nodes
            ' For example, a system directory of "C:\Windows\system32" plus a separator has the
            ' root "C:\", which equals that drive node's Text. Expand then fires tv_BeforeExpand
            ' to list it.
            If myTreeNode.Text = Path.GetPathRoot(Environment.SystemDirectory & Path.DirectorySeparatorChar) Then
                Me.tv.SelectedNode = myTreeNode
                myTreeNode.Expand()
            End If
        Next

        ' Scrolls back to the first root, the Desktop node, after expanding the system drive may
        ' have scrolled the tree away.
        Me.tv.Nodes.Item(0).EnsureVisible()
    End Sub
End Class
