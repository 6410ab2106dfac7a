Imports System.Text.RegularExpressions

''' <summary>Report tab stops: TabStopConvert turns the report's tab-stop list into an RTF file.</summary>
<Collection("WinForms")>
Public Class RichTextTests

    <Fact>
    Public Sub TabStopConvertWritesRtfWithTabStops()
        Dim cbo As New ComboBox
        cbo.Items.AddRange(New Object() {"1", "2.5", "4"})
        Dim file As String = GaldaNex.Library.RichText.VST.TabStopConvert(cbo)

        Assert.NotEqual("", file)
        Dim rtf As String = IO.File.ReadAllText(file)
        Assert.StartsWith("{\rtf", rtf)
        Dim stops As Integer() = Regex.Matches(rtf, "\\tx(\d+)").Cast(Of Match)().Select(Function(m) CInt(m.Groups(1).Value)).ToArray()
        Assert.Equal(3, stops.Length)
        ' 38.4 pixels a unit (576 twips at 15 twips a pixel); each stop is a whole pixel, so it
        ' lies within half a pixel of its place.
        Dim twipsPerPixel As Double
        Using g As Drawing.Graphics = cbo.CreateGraphics()
            twipsPerPixel = 1440 / g.DpiX
        End Using
        Assert.InRange(stops(0) / twipsPerPixel, 37.9, 38.9)
        Assert.InRange(stops(1) / twipsPerPixel, 95.5, 96.5)
        Assert.InRange(stops(2) / twipsPerPixel, 153.1, 154.1)
        IO.File.Delete(file)
    End Sub

End Class
