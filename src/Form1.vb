' Runs an XSL stylesheet over an XML document and lists the output as indented lines. A button
' click loads both from paths typed in text boxes, passes the row-limit box as a parameter, and
' hands the output reader to a routine that writes one list line per node.
Imports System.Xml
Imports System.Xml.Xsl
Imports System.Xml.XPath

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The text is handed to the stylesheet load and document constructor as a file path or URI,
    ''' not as XML content.
    ''' </summary>
    Public ReadOnly Property Source() As String
        Get
            Return XmlSource.Text
        End Get
    End Property
    Public ReadOnly Property Stylesheet() As String
        Get
            Return XslStylesheet.Text
        End Get
    End Property

    Private Sub TransformButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransformButton.Click
        Dim transform As XslTransform
        transform = New XslTransform
        Dim xpathDoc As XPathDocument
        Dim outputReader As XmlReader
        Dim args As XsltArgumentList

        ' Load a stylesheet
        transform.Load(Stylesheet)
        ' Load the XML Source
        xpathDoc = New XPathDocument(Source)

        ' Setting Transform Parameters
        args = New XsltArgumentList
        ' The parameter has an empty namespace and carries the raw text box text.
        args.AddParam("MaxNumOfRows", "", MaxNumOfRows.Text)
        outputReader = transform.Transform(xpathDoc, args)

        ReadOutputRecords(outputReader)
    End Sub

    Private Sub ReadOutputRecords(ByVal reader As XmlReader)
        Dim text As String

        OutputList.Items.Clear()

        Do While reader.Read
            text = ""

            Select Case reader.NodeType
                Case XmlNodeType.Element
                    ' Indentation is two spaces per depth, so an element at depth 2 starts with
                    ' four spaces.
                    text = String.Format("{0}<{1} {2}>", New String(CChar(" "), 2 * reader.Depth), reader.Name, GetNodeAttributes(reader))
                Case XmlNodeType.EndElement
                    text = String.Format("{0}</{1}>", New String(CChar(" "), 2 * reader.Depth), reader.Name)
                Case XmlNodeType.Text
                    text = String.Format("{0}{1}", New String(CChar(" "), 2 * reader.Depth), reader.Value)
                Case Else
                    ' Other node kinds, such as whitespace, show as type name and node name
                    ' without indentation.
                    text = reader.NodeType.ToString() + " - " + reader.Name
            End Select

            OutputList.Items.Add(text)
        Loop
    End Sub

    ''' <summary>
    ''' Moves the reader back to the element after walking its attributes, so the caller's Read loop
    ''' continues from the element.
    ''' </summary>
    Private Function GetNodeAttributes(ByVal reader As XmlReader) As String
        If reader.HasAttributes = False Then
            Return ""
        Else
            Dim text As String
            text = ""

            ' Move the reader through the attributes of the current node.
            Do While (reader.MoveToNextAttribute())
                text = text + String.Format("{0}=""{1}"" ", reader.Name, reader.Value)
            Loop

            ' Move the node to the element that owns this attribute.
            reader.MoveToElement()

            Return text
        End If
    End Function

    <STAThread()>
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub
End Class
