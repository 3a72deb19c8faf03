' Stand-in for the Chilkat .NET library, which can't be had here. It carries only the members
' that the program calls. Xml does real XML work on System.Xml. Crypt2 and Global sit behind the
' maker's licence unlock, which this stand-in always refuses.
Imports System.Text
Imports System.Xml

Namespace Chilkat

    ''' <summary>One element of an XML document: the root after LoadXml or LoadXmlFile, or a child.</summary>
    Public Class Xml
        Implements IDisposable

        Private node As XmlElement

        Public Sub New()
        End Sub

        Private Sub New(element As XmlElement)
            node = element
        End Sub

        Public Function LoadXml(xmlText As String) As Boolean
            Return Load(Sub(doc) doc.LoadXml(xmlText))
        End Function

        Public Function LoadXmlFile(path As String) As Boolean
            Return Load(Sub(doc) doc.Load(path))
        End Function

        Private Function Load(read As Action(Of XmlDocument)) As Boolean
            Try
                Dim doc As New XmlDocument With {.PreserveWhitespace = True, .XmlResolver = Nothing}
                read(doc)
                node = doc.DocumentElement
                Return node IsNot Nothing
            Catch ex As XmlException
                node = Nothing
                Return False
            End Try
        End Function

        Public Function SaveXml(path As String) As Boolean
            node.OwnerDocument.Save(path)
            Return True
        End Function

        ''' <summary>Nothing when the attribute is absent.</summary>
        Public Function GetAttrValue(name As String) As String
            Dim attr As XmlAttribute = node.Attributes(name)
            Return If(attr Is Nothing, Nothing, attr.Value)
        End Function

        Public Function RemoveAttribute(name As String) As Boolean
            Dim attr As XmlAttribute = node.Attributes(name)
            If attr Is Nothing Then Return False
            node.Attributes.Remove(attr)
            Return True
        End Function

        ''' <summary>The first direct child whose tag, prefix included, is tag; Nothing when none is.</summary>
        Public Function FindChild(tag As String) As Xml
            For Each child As XmlNode In node.ChildNodes
                If child.NodeType = XmlNodeType.Element AndAlso child.Name = tag Then Return New Xml(CType(child, XmlElement))
            Next
            Return Nothing
        End Function

        Public ReadOnly Property NumChildren As Integer
            Get
                Return Elements().Count
            End Get
        End Property

        Public Function GetChild(index As Integer) As Xml
            Dim children As List(Of XmlElement) = Elements()
            Return If(index >= 0 AndAlso index < children.Count, New Xml(children(index)), Nothing)
        End Function

        Private Function Elements() As List(Of XmlElement)
            Dim children As New List(Of XmlElement)
            For Each child As XmlNode In node.ChildNodes
                If child.NodeType = XmlNodeType.Element Then children.Add(CType(child, XmlElement))
            Next
            Return children
        End Function

        ''' <summary>
        ''' The element's XML. A child is copied into a document of its own, so that the namespace
        ''' declarations it takes from its ancestors are written on it.
        ''' </summary>
        Public Function GetXml() As String
            If node Is node.OwnerDocument.DocumentElement Then Return node.OwnerDocument.OuterXml
            Dim doc As New XmlDocument With {.PreserveWhitespace = True}
            doc.AppendChild(doc.ImportNode(node, True))
            Dim builder As New StringBuilder
            Using writer As XmlWriter = XmlWriter.Create(builder, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                doc.WriteTo(writer)
            End Using
            Return builder.ToString()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            node = Nothing
        End Sub
    End Class

    ''' <summary>Behind the licence unlock, which always refuses here.</summary>
    Public Class Crypt2
        Implements IDisposable

        Public ReadOnly Property LastErrorText As String = ""

        Public Function UnlockComponent(unlockCode As String) As Boolean
            _LastErrorText = "UnlockComponent: the Chilkat licence can't be checked here; the component stays locked."
            Return False
        End Function

        Public Function StringToBytes(text As String, charset As String) As Byte()
            Return Encoding.GetEncoding(charset).GetBytes(text)
        End Function

        Public Function BytesToString(bytes As Byte(), charset As String) As String
            Return Encoding.GetEncoding(charset).GetString(bytes)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Behind the licence unlock, which always refuses here.</summary>
    Public Class [Global]
        Implements IDisposable

        Public ReadOnly Property LastMethodSuccess As Boolean

        Public Function UnlockBundle(unlockCode As String) As Boolean
            _LastMethodSuccess = False
            Return False
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
