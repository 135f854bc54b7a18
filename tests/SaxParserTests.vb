Imports System.IO
Imports System.Xml
Imports XmlNet.VB
Imports Xunit

Public Class SaxParserTests

    ''' <summary>
    ''' Each call is recorded as "Type name=value", so a test can compare the whole call sequence as
    ''' plain strings.
    ''' </summary>
    Private Class RecordingHandler
        Inherits SaxContentHandler
        Public Calls As New List(Of String)

        Overrides Sub Process(ByVal name As String, ByVal value As String, ByVal type As XmlNodeType)
            Calls.Add(type.ToString() & " " & name & "=" & value)
        End Sub
    End Class

    ''' <summary>
    ''' The XML goes to a temporary file because SaxParser.Parse takes a file name. The file is
    ''' deleted even when parsing throws, which works because Parse has already closed its reader.
    ''' </summary>
    Private Shared Function Parse(ByVal xml As String) As List(Of String)
        Dim fileName As String = Path.GetTempFileName()
        File.WriteAllText(fileName, xml)
        Dim sp As New SaxParser
        Dim ch As New RecordingHandler
        sp.ContentHandler = ch
        Try
            sp.Parse(fileName)
        Finally
            File.Delete(fileName)
        End Try
        Return ch.Calls
    End Function

    <Fact>
    Public Sub HandsEveryNodeOnInDocumentOrder()
        ' Node-level calls with no value end in "=". The comment's value keeps its surrounding
        ' spaces.
        Assert.Equal({"Element a=", "Attribute id=1", "Text =hi", "EndElement a=", "Comment = c "},
                     Parse("<a id=""1"">hi</a><!-- c -->"))
    End Sub

    <Fact>
    Public Sub MalformedXmlReachesTheCaller()
        ' The end tag </a> does not match the open <b>, so Read throws. Parse does not catch the
        ' error, so it reaches the test.
        Assert.Throws(Of XmlException)(Function() Parse("<a><b></a>"))
    End Sub

End Class
