Imports System.Xml

Namespace XmlNet.VB

    Public MustInherit Class SaxContentHandler
        ''' <summary>
        ''' Each reported node arrives as its name, its value and its node type, and an attribute
        ''' arrives with the type Attribute.
        ''' </summary>
        MustOverride Sub Process(ByVal name As String, ByVal value As String, ByVal type As XmlNodeType)
    End Class 'SaxContentHandler

    Public Class SaxParser
        ''' <summary>
        ''' This must be set before Parse runs, because Parse calls it on every node without
        ''' checking it.
        ''' </summary>
        Public ContentHandler As SaxContentHandler

        'Hands every node, and each attribute after its element, to ContentHandler in document order.
        Public Sub Parse(ByVal fileName As String)
            Dim reader As New XmlTextReader(fileName)
            Try
                While reader.Read()
                    ContentHandler.Process(reader.Name, reader.Value, reader.NodeType)
                    ' The next Read moves on from the attribute to whatever follows the element,
                    ' so this inner loop does not disturb the outer one.
                    While reader.MoveToNextAttribute()
                        ContentHandler.Process(reader.Name, reader.Value, reader.NodeType)
                    End While
                End While
            Finally
                ' This runs even when Read throws XmlException, so the file is released before the
                ' caller sees the error.
                reader.Close()
            End Try
        End Sub 'Parse
    End Class 'SaxParser

End Namespace
