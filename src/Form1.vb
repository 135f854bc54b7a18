Imports XmlNet.VB
Imports System.ComponentModel
Imports System.Xml

Public Class Form1

    Private Sub ButtonParse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonParse.Click
        Dim sp As SaxParser
        Dim ch As MyContentHandler
        sp = New SaxParser
        ch = New MyContentHandler
        sp.ContentHandler = ch
        sp.Parse("data.xml")
    End Sub 'ButtonParse_Click

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub 'New

    'The main entry point for the application.
    Shared Sub Main()
        Application.Run(New Form1())
    End Sub
End Class 'Form1

Public Class MyContentHandler
    Inherits SaxContentHandler

    Public Sub New()
        MyBase.New()
    End Sub

    Overrides Sub Process(ByVal name As String, ByVal value As String, ByVal type As XmlNodeType)
        ' Only start tags are shown; EndElement, text and other node types are ignored.
        If type = XmlNodeType.Element Then
            ' MsgBox is modal, so each element blocks until its box is closed.
            MsgBox(name)
        End If
    End Sub

End Class
