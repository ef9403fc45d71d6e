' Stand-in for the MIL.Html parser (no registry serves it): only the members that SaferTool calls.
' HtmlAgilityPack parses the page; these classes hand its tree on in MIL.Html's shape.
Imports System.Collections.Generic
Imports HAP = HtmlAgilityPack

Namespace MIL.Html

    Public Class HtmlDocument
        Public ReadOnly Property Nodes As HtmlNodeCollection

        Private Sub New(nodes As HtmlNodeCollection)
            Me.Nodes = nodes
        End Sub

        ''' <summary>
        ''' With wantSpaces False, text made only of spaces and line breaks between tags is left
        ''' out. Comments are left out always.
        ''' </summary>
        Public Shared Function Create(html As String, wantSpaces As Boolean) As HtmlDocument
            Dim doc As New HAP.HtmlDocument With {.OptionOutputOriginalCase = True}
            doc.LoadHtml(html)
            Return New HtmlDocument(Wrap(doc.DocumentNode, wantSpaces))
        End Function

        Private Shared Function Wrap(parent As HAP.HtmlNode, wantSpaces As Boolean) As HtmlNodeCollection
            Dim nodes As New HtmlNodeCollection
            For Each child As HAP.HtmlNode In parent.ChildNodes
                If child.NodeType = HAP.HtmlNodeType.Element Then
                    nodes.Add(New HtmlElement(child, Wrap(child, wantSpaces), nodes))
                ElseIf child.NodeType = HAP.HtmlNodeType.Text AndAlso
                        (wantSpaces OrElse child.InnerHtml.Trim(" "c, ChrW(9), ChrW(10), ChrW(13)) <> "") Then
                    nodes.Add(New HtmlText(child, nodes))
                End If
            Next
            Return nodes
        End Function
    End Class

    Public Class HtmlNodeCollection
        Inherits List(Of HtmlNode)
    End Class

    Public MustInherit Class HtmlNode
        Protected ReadOnly Source As HAP.HtmlNode
        Private ReadOnly _siblings As HtmlNodeCollection

        Friend Sub New(source As HAP.HtmlNode, siblings As HtmlNodeCollection)
            Me.Source = source
            _siblings = siblings
        End Sub

        ''' <summary>The node's whole markup, tag and attribute names in their original case.</summary>
        Public ReadOnly Property HTML As String
            Get
                Return Source.OuterHtml
            End Get
        End Property

        Public Overridable ReadOnly Property FirstChild As HtmlNode
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property [Next] As HtmlNode
            Get
                Dim index As Integer = _siblings.IndexOf(Me) + 1
                Return If(index < _siblings.Count, _siblings(index), Nothing)
            End Get
        End Property
    End Class

    Public Class HtmlElement
        Inherits HtmlNode
        Public ReadOnly Property Nodes As HtmlNodeCollection

        Friend Sub New(source As HAP.HtmlNode, nodes As HtmlNodeCollection, siblings As HtmlNodeCollection)
            MyBase.New(source, siblings)
            Me.Nodes = nodes
        End Sub

        Public Overrides ReadOnly Property FirstChild As HtmlNode
            Get
                Return If(Nodes.Count > 0, Nodes(0), Nothing)
            End Get
        End Property

        ''' <summary>The start tag with its attributes as written in the page.</summary>
        Public Overrides Function ToString() As String
            Dim tagEnd As Integer = If(Source.InnerStartIndex > Source.OuterStartIndex,
                                       Source.InnerStartIndex, Source.OuterStartIndex + Source.OuterLength)
            Return Source.OwnerDocument.Text.Substring(Source.OuterStartIndex, tagEnd - Source.OuterStartIndex)
        End Function
    End Class

    Public Class HtmlText
        Inherits HtmlNode

        Friend Sub New(source As HAP.HtmlNode, siblings As HtmlNodeCollection)
            MyBase.New(source, siblings)
        End Sub

        ''' <summary>The text with its entities decoded.</summary>
        Public Overrides Function ToString() As String
            Return HAP.HtmlEntity.DeEntitize(Source.InnerHtml)
        End Function
    End Class

End Namespace
