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
        ' 38 units an inch, so the stops keep the ratio 1 : 2.5 : 4.
        Assert.InRange(stops(1) / stops(0), 2.45, 2.55)
        Assert.InRange(stops(2) / stops(0), 3.95, 4.05)
        IO.File.Delete(file)
    End Sub

End Class
