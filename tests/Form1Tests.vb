Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Drives Form1 through controls looked up by name: each test shows the form, may set source and
''' stylesheet paths, clicks the transform button through PressGo and compares the list box lines
''' with an expected listing, where each depth adds two spaces of indent.
''' </summary>
Public Class Form1Tests

    ' Presses "Go..." on the shown form and returns the lines that OutputList holds.
    Private Shared Function PressGo(ByVal form As Form) As String()
        ' PerformClick raises Click only when the button can be selected, which needs the form
        ' shown; the list is read straight after the click.
        CType(form.Controls("TransformButton"), Button).PerformClick()
        Return CType(form.Controls("OutputList"), ListBox).Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub ListsEachNodeKindWithItsIndent()
        ' The stylesheet copies the whole document, so the listing mirrors the source's
        ' attributes, text and processing instruction.
        File.WriteAllText("listing.xml", "<r><a x=""1"" y=""two"">hi</a><b><?pi data?></b></r>")
        File.WriteAllText("listing.xsl", "<xsl:stylesheet version=""1.0"" xmlns:xsl=""http://www.w3.org/1999/XSL/Transform"">" &
                          "<xsl:template match=""/""><xsl:copy-of select="".""/></xsl:template></xsl:stylesheet>")
        Using form As New Async_VB.Form1
            form.Show()
            form.Controls("XmlSource").Text = "listing.xml"
            form.Controls("XslStylesheet").Text = "listing.xsl"

            ' The processing instruction is expected unindented and with only its target name.
            Assert.Equal({"<r >", "  <a x=""1"" y=""two"" >", "    hi", "  </a>", "  <b >",
                          "ProcessingInstruction - pi", "  </b>", "</r>"}, PressGo(form))
        End Using
    End Sub

    <Fact>
    Public Sub DefaultsListSevenOfTheEmployees()
        Dim names = {"Ada Brook", "Ben Carter", "Cora Dale", "Dan Ellis", "Eva Ford", "Finn Gray", "Gwen Hale"}
        Dim depts = {"Sales", "Sales", "Sales", "Marketing", "Marketing", "Support", "Support"}
        Dim expected As New List(Of String) From {"<employees >"}
        For i = 0 To 6
            ' Ids start at 1, so i = 3 gives Dan Ellis id 4 in Marketing.
            expected.Add(String.Format("  <employee id=""{0}"" dept=""{1}"" >", i + 1, depts(i)))
            expected.Add("    " & names(i))
            expected.Add("  </employee>")
        Next
        expected.Add("</employees>")

        Using form As New Async_VB.Form1
            form.Show()
            ' With no paths set, the form's defaults must give exactly these 23 lines.
            Assert.Equal(expected, PressGo(form))
        End Using
    End Sub

End Class
