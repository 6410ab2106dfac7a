' Stands in for ComponentOne C1Chart's and C1Chart3D's SaveChartToString / LoadChartFromString:
' the chart's object model is written to XML (public properties, series data, label lists,
' 3D grid data) and read back into the same objects.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection

Namespace C1.Win.C1Chart

    Friend Module ChartXml
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance

        ''' <summary>Writes each named part of a chart as a child element of rootName.</summary>
        Friend Function Save(ByVal rootName As String, ByVal parts As Dictionary(Of String, Object)) As String
            Dim root As New XElement(rootName)
            For Each kv As KeyValuePair(Of String, Object) In parts
                root.Add(WriteObject(kv.Key, kv.Value))
            Next
            Return root.ToString()
        End Function

        ''' <summary>Reads a string made by Save back into the parts; False when it is not one.</summary>
        Friend Function Load(ByVal text As String, ByVal rootName As String, ByVal parts As Dictionary(Of String, Object)) As Boolean
            If String.IsNullOrEmpty(text) OrElse Not text.TrimStart().StartsWith("<") Then Return False
            Dim root As XElement
            Try
                root = XElement.Parse(text)
            Catch ex As Exception
                Return False
            End Try
            If root.Name.LocalName <> rootName Then Return False
            For Each kv As KeyValuePair(Of String, Object) In parts
                Dim e As XElement = root.Element(kv.Key)
                If e IsNot Nothing Then ReadObject(e, kv.Value)
            Next
            Return True
        End Function

        Private Function WriteObject(ByVal name As String, ByVal o As Object) As XElement
            Dim e As New XElement(name)
            For Each p As PropertyInfo In o.GetType().GetProperties(Flags)
                If p.GetIndexParameters().Length > 0 OrElse IsHidden(p) Then Continue For
                Dim v As Object = p.GetValue(o, Nothing)
                If TypeOf v Is ChartDataArray Then
                    Dim a As ChartDataArray = CType(v, ChartDataArray)
                    Dim vals(a.Length - 1) As String
                    For i As Integer = 0 To a.Length - 1
                        vals(i) = a.Value(i).ToString("R", Inv)
                    Next
                    e.Add(New XElement(p.Name, String.Join(" ", vals)))
                ElseIf TypeOf v Is IChartCollection Then
                    Dim c As New XElement(p.Name)
                    For Each item As Object In CType(v, IEnumerable)
                        c.Add(WriteObject("Item", item))
                    Next
                    e.Add(c)
                ElseIf p.PropertyType Is GetType(Double(,)) Then
                    e.Add(New XElement(p.Name, GridToText(CType(v, Double(,)))))
                ElseIf TypeOf v Is ChartObject Then
                    e.Add(WriteObject(p.Name, v))
                ElseIf p.CanWrite Then
                    If v Is Nothing AndAlso p.PropertyType Is GetType(String) Then v = ""
                    If v IsNot Nothing Then
                        e.SetAttributeValue(p.Name, TypeDescriptor.GetConverter(p.PropertyType).ConvertToInvariantString(v))
                    End If
                End If
            Next
            Return e
        End Function

        Private Sub ReadObject(ByVal e As XElement, ByVal o As Object)
            Dim t As Type = o.GetType()
            ' Auto... flags come last: setting Min or Max turns them off.
            For Each a As XAttribute In e.Attributes().OrderBy(Function(x) If(x.Name.LocalName.StartsWith("Auto"), 1, 0))
                Dim p As PropertyInfo = t.GetProperty(a.Name.LocalName, Flags)
                If p Is Nothing OrElse Not p.CanWrite OrElse p.GetIndexParameters().Length > 0 Then Continue For
                Try
                    p.SetValue(o, TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(a.Value), Nothing)
                Catch ex As Exception
                    ' A value this machine can't convert (e.g. a font) keeps the current one.
                End Try
            Next
            For Each c As XElement In e.Elements()
                Dim p As PropertyInfo = t.GetProperty(c.Name.LocalName, Flags)
                If p Is Nothing OrElse p.GetIndexParameters().Length > 0 Then Continue For
                If p.PropertyType Is GetType(Double(,)) Then
                    If p.CanWrite Then p.SetValue(o, TextToGrid(c.Value), Nothing)
                    Continue For
                End If
                Dim v As Object = p.GetValue(o, Nothing)
                If TypeOf v Is ChartDataArray Then
                    CType(v, ChartDataArray).CopyDataIn(TextToValues(c.Value))
                ElseIf TypeOf v Is IChartCollection Then
                    Dim col As IChartCollection = CType(v, IChartCollection)
                    col.Clear()
                    For Each item As XElement In c.Elements("Item")
                        ReadObject(item, col.AddNew())
                    Next
                ElseIf TypeOf v Is ChartObject Then
                    ReadObject(c, v)
                End If
            Next
        End Sub

        Private Function IsHidden(ByVal p As PropertyInfo) As Boolean
            For Each a As DesignerSerializationVisibilityAttribute In p.GetCustomAttributes(GetType(DesignerSerializationVisibilityAttribute), True)
                If a.Visibility = DesignerSerializationVisibility.Hidden Then Return True
            Next
            Return False
        End Function

        Private Function TextToValues(ByVal text As String) As Double()
            Dim parts() As String = text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim d(parts.Length - 1) As Double
            For i As Integer = 0 To parts.Length - 1
                d(i) = Double.Parse(parts(i), Inv)
            Next
            Return d
        End Function

        ''' <summary>Rows (first index) separated by ";", values by spaces.</summary>
        Private Function GridToText(ByVal grid As Double(,)) As String
            If grid Is Nothing Then Return ""
            Dim rows As New List(Of String)
            For i As Integer = 0 To grid.GetLength(0) - 1
                Dim vals(grid.GetLength(1) - 1) As String
                For j As Integer = 0 To grid.GetLength(1) - 1
                    vals(j) = grid(i, j).ToString("R", Inv)
                Next
                rows.Add(String.Join(" ", vals))
            Next
            Return String.Join(";", rows.ToArray())
        End Function

        Private Function TextToGrid(ByVal text As String) As Double(,)
            Dim rows() As String = text.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            If rows.Length = 0 Then Return New Double(-1, -1) {}
            Dim first() As Double = TextToValues(rows(0))
            Dim grid(rows.Length - 1, first.Length - 1) As Double
            For i As Integer = 0 To rows.Length - 1
                Dim vals() As Double = TextToValues(rows(i))
                For j As Integer = 0 To Math.Min(vals.Length, first.Length) - 1
                    grid(i, j) = vals(j)
                Next
            Next
            Return grid
        End Function
    End Module

End Namespace
