' Stands in for FarPoint Spread's file support: the .vst book format (written here as XML with one root
' element, Open ignoring elements it doesn't know), Excel .xls import/export through NPOI, and text
' files (LoadTextFile/SaveTextFile/SaveTextFileRange).
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports NPOI.HSSF.UserModel
Imports NUser = NPOI.SS.UserModel

Namespace FarPoint.Win.Spread
    Friend Module Xml
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private Function Legal(s As String) As Boolean
            For Each ch In s
                If (ch < ChrW(32) AndAlso ch <> vbTab AndAlso ch <> vbCr AndAlso ch <> vbLf) OrElse ch = ChrW(&HFFFE) OrElse ch = ChrW(&HFFFF) Then Return False
            Next
            Return True
        End Function
        ''' <summary>Writes a string attribute; text XML can't carry is written base64 under name & "64".</summary>
        Public Sub Str(w As XmlWriter, name As String, s As String)
            If s Is Nothing Then Return
            If Legal(s) Then w.WriteAttributeString(name, s) Else w.WriteAttributeString(name & "64", Convert.ToBase64String(Encoding.UTF8.GetBytes(s)))
        End Sub
        Public Function Str(e As XElement, name As String) As String
            Dim a = e.Attribute(name)
            If a IsNot Nothing Then Return a.Value
            a = e.Attribute(name & "64")
            If a IsNot Nothing Then Return Encoding.UTF8.GetString(Convert.FromBase64String(a.Value))
            Return Nothing
        End Function
        Public Function Int(e As XElement, name As String, def As Integer) As Integer
            Dim a = e.Attribute(name)
            Return If(a Is Nothing, def, Integer.Parse(a.Value, Inv))
        End Function
        Public Function Sng(e As XElement, name As String, def As Single) As Single
            Dim a = e.Attribute(name)
            Return If(a Is Nothing, def, Single.Parse(a.Value, Inv))
        End Function
        Public Function Bool(e As XElement, name As String, def As Boolean) As Boolean
            Dim a = e.Attribute(name)
            Return If(a Is Nothing, def, a.Value = "1")
        End Function
        Public Function ColorOf(e As XElement, name As String) As Color
            Dim a = e.Attribute(name)
            Return If(a Is Nothing, Color.Empty, Color.FromArgb(Integer.Parse(a.Value, Inv)))
        End Function
        Public Sub Col(w As XmlWriter, name As String, c As Color)
            If Not c.IsEmpty Then w.WriteAttributeString(name, c.ToArgb.ToString(Inv))
        End Sub
        Public Sub Fnt(w As XmlWriter, name As String, f As Font)
            If f IsNot Nothing Then w.WriteAttributeString(name, f.FontFamily.Name & "|" & f.Size.ToString(Inv) & "|" & CInt(f.Style))
        End Sub
        Public Function FontOf(e As XElement, name As String) As Font
            Dim a = e.Attribute(name)
            If a Is Nothing Then Return Nothing
            Dim p = a.Value.Split("|"c)
            Try
                Return New Font(p(0), Single.Parse(p(1), Inv), CType(Integer.Parse(p(2)), FontStyle))
            Catch
                Return Nothing
            End Try
        End Function
        ''' <summary>Writes a value as kind + text (d double, b boolean, t date, e error, s text).</summary>
        Public Sub Val(w As XmlWriter, v As Object)
            If v Is Nothing Then Return
            If TypeOf v Is Double Then
                w.WriteAttributeString("t", "d") : w.WriteAttributeString("v", CDbl(v).ToString("R", Inv))
            ElseIf TypeOf v Is Boolean Then
                w.WriteAttributeString("t", "b") : w.WriteAttributeString("v", If(CBool(v), "1", "0"))
            ElseIf TypeOf v Is Date Then
                w.WriteAttributeString("t", "t") : w.WriteAttributeString("v", CDate(v).Ticks.ToString(Inv))
            ElseIf TypeOf v Is CalcEngine.CalcError Then
                w.WriteAttributeString("t", "e") : w.WriteAttributeString("v", v.ToString)
            ElseIf TypeOf v Is String OrElse v.GetType.IsPrimitive Then
                Str(w, "v", Convert.ToString(v, Inv))
            End If
        End Sub
        Public Function ValOf(e As XElement) As Object
            Dim t = e.Attribute("t")
            Dim s = Str(e, "v")
            If s Is Nothing Then Return Nothing
            If t Is Nothing Then Return s
            Select Case t.Value
                Case "d" : Return Double.Parse(s, Inv)
                Case "b" : Return s = "1"
                Case "t" : Return New Date(Long.Parse(s, Inv))
                Case "e" : Return CalcEngine.CalcError.Parse(s)
            End Select
            Return s
        End Function

        ''' <summary>Writes a cell type with its simple read/write properties.</summary>
        Public Sub WriteCellType(w As XmlWriter, ct As ICellType)
            If ct Is Nothing Then Return
            w.WriteStartElement("CellType")
            w.WriteAttributeString("type", ct.GetType.FullName)
            For Each p In ct.GetType.GetProperties
                If Not p.CanRead OrElse Not p.CanWrite OrElse p.GetIndexParameters.Length > 0 Then Continue For
                Dim v = p.GetValue(ct, Nothing)
                If v Is Nothing Then Continue For
                If TypeOf v Is String() Then
                    w.WriteStartElement("List") : w.WriteAttributeString("name", p.Name)
                    For Each s In DirectCast(v, String())
                        w.WriteStartElement("I") : Str(w, "v", If(s, "")) : w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                    Continue For
                End If
                Dim text As String = Nothing
                If TypeOf v Is [Enum] Then
                    text = CInt(v).ToString(Inv)
                ElseIf TypeOf v Is Date Then
                    text = CDate(v).Ticks.ToString(Inv)
                ElseIf TypeOf v Is TimeSpan Then
                    text = CType(v, TimeSpan).Ticks.ToString(Inv)
                ElseIf TypeOf v Is Boolean Then
                    text = If(CBool(v), "1", "0")
                ElseIf TypeOf v Is String OrElse v.GetType.IsPrimitive OrElse TypeOf v Is Decimal Then
                    text = Convert.ToString(v, Inv)
                End If
                If text IsNot Nothing Then
                    w.WriteStartElement("P") : w.WriteAttributeString("name", p.Name) : Str(w, "v", text) : w.WriteEndElement()
                End If
            Next
            w.WriteEndElement()
        End Sub
        Public Function ReadCellType(parent As XElement) As ICellType
            Dim e = parent.Element("CellType")
            If e Is Nothing Then Return Nothing
            Dim t = GetType(ICellType).Assembly.GetType(e.Attribute("type").Value)
            If t Is Nothing Then Return Nothing
            Dim ct = DirectCast(Activator.CreateInstance(t), ICellType)
            For Each pe In e.Elements
                Dim p = t.GetProperty(pe.Attribute("name").Value)
                If p Is Nothing OrElse Not p.CanWrite Then Continue For
                Try
                    If pe.Name.LocalName = "List" Then
                        p.SetValue(ct, pe.Elements("I").Select(Function(x) Str(x, "v")).ToArray, Nothing)
                        Continue For
                    End If
                    Dim s = Str(pe, "v")
                    Dim pt = p.PropertyType
                    Dim v As Object
                    If pt.IsEnum Then
                        v = [Enum].ToObject(pt, Integer.Parse(s, Inv))
                    ElseIf pt Is GetType(Date) Then
                        v = New Date(Long.Parse(s, Inv))
                    ElseIf pt Is GetType(TimeSpan) Then
                        v = New TimeSpan(Long.Parse(s, Inv))
                    ElseIf pt Is GetType(Boolean) Then
                        v = (s = "1")
                    Else
                        v = Convert.ChangeType(s, pt, Inv)
                    End If
                    p.SetValue(ct, v, Nothing)
                Catch
                End Try
            Next
            Return ct
        End Function

        Public Sub WriteBorder(w As XmlWriter, b As IBorder)
            Dim cb = TryCast(b, ComplexBorder)
            If cb Is Nothing Then Return
            Dim side = Function(s As ComplexBorderSide) If(s Is Nothing, "", s.Color.ToArgb.ToString(Inv) & "," & s.Width.ToString(Inv) & "," & CInt(s.DashStyle))
            w.WriteAttributeString("border", side(cb.Left) & ";" & side(cb.Top) & ";" & side(cb.Right) & ";" & side(cb.Bottom))
        End Sub
        Public Function BorderOf(e As XElement) As IBorder
            Dim a = e.Attribute("border")
            If a Is Nothing Then Return Nothing
            Dim sides = a.Value.Split(";"c).Select(Function(s)
                                                       If s = "" Then Return CType(Nothing, ComplexBorderSide)
                                                       Dim p = s.Split(","c)
                                                       Return New ComplexBorderSide(Color.FromArgb(Integer.Parse(p(0), Inv)), Integer.Parse(p(1), Inv), CType(Integer.Parse(p(2), Inv), Drawing2D.DashStyle))
                                                   End Function).ToArray
            Return New ComplexBorder(sides(0), sides(1), sides(2), sides(3))
        End Function
    End Module

    Partial Class SheetView
        Friend Sub WriteXml(w As XmlWriter)
            Dim inv = CultureInfo.InvariantCulture
            w.WriteStartElement("Sheet")
            Str(w, "name", SheetName)
            If Tag IsNot Nothing AndAlso (TypeOf Tag Is String OrElse Tag.GetType.IsPrimitive) Then Str(w, "tag", Convert.ToString(Tag, inv))
            w.WriteAttributeString("rows", m_RowCount.ToString(inv))
            w.WriteAttributeString("cols", m_ColumnCount.ToString(inv))
            w.WriteAttributeString("hdrRows", HdrRowCount.ToString(inv))
            w.WriteAttributeString("hdrCols", HdrColCount.ToString(inv))
            w.WriteAttributeString("activeRow", m_ActiveRow.ToString(inv))
            w.WriteAttributeString("activeCol", m_ActiveCol.ToString(inv))
            w.WriteAttributeString("zoom", ZoomFactor.ToString("R", inv))
            w.WriteAttributeString("protect", If(Protect, "1", "0"))
            w.WriteAttributeString("colHdrVisible", If(ColumnHeaderVisible, "1", "0"))
            w.WriteAttributeString("rowHdrVisible", If(RowHeaderVisible, "1", "0"))
            w.WriteAttributeString("hGrid", CInt(HorizontalGridLine.Type) & "," & HorizontalGridLine.Color.ToArgb)
            w.WriteAttributeString("vGrid", CInt(VerticalGridLine.Type) & "," & VerticalGridLine.Color.ToArgb)
            Col(w, "tabColor", TabBackColor)
            Fnt(w, "font", DefaultStyle.Font)
            Col(w, "back", DefaultStyle.BackColor) : Col(w, "fore", DefaultStyle.ForeColor)
            w.WriteAttributeString("hAlign", CInt(DefaultStyle.HorizontalAlignment).ToString(inv))
            w.WriteAttributeString("autoCalc", If(AutoCalculation, "1", "0"))
            w.WriteAttributeString("iteration", If(Iteration, "1", "0"))
            w.WriteAttributeString("maxChange", MaximumChange.ToString("R", inv))
            w.WriteAttributeString("maxIterations", MaximumIterations.ToString(inv))
            Col(w, "grayBack", GrayAreaBackColor) : Col(w, "lockBack", LockBackColor)
            Col(w, "selBack", SelectionBackColor) : Col(w, "selFore", SelectionForeColor)
            For Each a In {AreaData, AreaColumnHeader, AreaRowHeader}
                Dim g = GridOf(a)
                For Each kv In g.Cells
                    Dim d = kv.Value
                    w.WriteStartElement("Cell")
                    w.WriteAttributeString("a", a.ToString(inv))
                    w.WriteAttributeString("r", Grid.RowOf(kv.Key).ToString(inv))
                    w.WriteAttributeString("c", Grid.ColOf(kv.Key).ToString(inv))
                    If Not String.IsNullOrEmpty(d.Formula) Then Str(w, "f", d.Formula) Else Val(w, d.Value)
                    Str(w, "note", d.Note)
                    If TypeOf d.Tag Is String Then Str(w, "tag", CStr(d.Tag))
                    Fnt(w, "font", d.Font) : Col(w, "back", d.BackColor) : Col(w, "fore", d.ForeColor)
                    If d.HAlign.HasValue Then w.WriteAttributeString("hAlign", CInt(d.HAlign.Value).ToString(inv))
                    If d.VAlign.HasValue Then w.WriteAttributeString("vAlign", CInt(d.VAlign.Value).ToString(inv))
                    If d.Locked.HasValue Then w.WriteAttributeString("locked", If(d.Locked.Value, "1", "0"))
                    If d.RowSpan <> 1 Then w.WriteAttributeString("rowSpan", d.RowSpan.ToString(inv))
                    If d.ColumnSpan <> 1 Then w.WriteAttributeString("colSpan", d.ColumnSpan.ToString(inv))
                    WriteBorder(w, d.Border)
                    WriteCellType(w, d.CellType)
                    w.WriteEndElement()
                Next
                For Each isRow In {True, False}
                    For Each kv In If(isRow, g.Rows, g.Cols)
                        Dim m = kv.Value
                        w.WriteStartElement(If(isRow, "Row", "Column"))
                        w.WriteAttributeString("a", a.ToString(inv))
                        w.WriteAttributeString("i", kv.Key.ToString(inv))
                        w.WriteAttributeString("size", m.Size.ToString("R", inv))
                        Fnt(w, "font", m.Font) : Col(w, "back", m.BackColor) : Col(w, "fore", m.ForeColor)
                        If m.HAlign.HasValue Then w.WriteAttributeString("hAlign", CInt(m.HAlign.Value).ToString(inv))
                        If m.VAlign.HasValue Then w.WriteAttributeString("vAlign", CInt(m.VAlign.Value).ToString(inv))
                        If m.Locked.HasValue Then w.WriteAttributeString("locked", If(m.Locked.Value, "1", "0"))
                        w.WriteAttributeString("visible", If(m.Visible, "1", "0"))
                        w.WriteAttributeString("resizable", If(m.Resizable, "1", "0"))
                        w.WriteAttributeString("pageBreak", If(m.PageBreak, "1", "0"))
                        w.WriteAttributeString("merge", CInt(m.MergePolicy).ToString(inv))
                        w.WriteAttributeString("autoSort", If(m.AllowAutoSort, "1", "0"))
                        w.WriteAttributeString("showSort", If(m.ShowSortIndicator, "1", "0"))
                        w.WriteAttributeString("sort", CInt(m.SortIndicator).ToString(inv))
                        Str(w, "formula", m.Formula)
                        If TypeOf m.Tag Is String Then Str(w, "tag", CStr(m.Tag))
                        WriteBorder(w, m.Border)
                        WriteCellType(w, m.CellType)
                        w.WriteEndElement()
                    Next
                Next
            Next
            Dim p = PrintInfo
            w.WriteStartElement("PrintInfo")
            Str(w, "header", p.Header) : Str(w, "footer", p.Footer) : Str(w, "printer", p.Printer) : Str(w, "job", p.JobName)
            w.WriteAttributeString("orientation", CInt(p.Orientation).ToString(inv))
            w.WriteAttributeString("margins", String.Join(",", New Integer() {p.Margin.Left, p.Margin.Top, p.Margin.Right, p.Margin.Bottom, p.Margin.Header, p.Margin.Footer}))
            w.WriteEndElement()
            w.WriteEndElement()
        End Sub

        Friend Shared Function ReadXml(e As XElement) As SheetView
            Dim s As New SheetView
            s.m_SheetName = If(Str(e, "name"), "Sheet1") : s.NameSet = True
            s.Tag = Str(e, "tag")
            s.m_RowCount = Int(e, "rows", 500) : s.m_ColumnCount = Int(e, "cols", 500)
            s.HdrRowCount = Int(e, "hdrRows", 1) : s.HdrColCount = Int(e, "hdrCols", 1)
            s.m_ActiveRow = Int(e, "activeRow", 0) : s.m_ActiveCol = Int(e, "activeCol", 0)
            s.ZoomFactor = Sng(e, "zoom", 1) : s.Protect = Bool(e, "protect", False)
            s.ColumnHeaderVisible = Bool(e, "colHdrVisible", True) : s.RowHeaderVisible = Bool(e, "rowHdrVisible", True)
            Dim gl = Function(n As String, def As GridLine)
                         Dim a = e.Attribute(n)
                         If a Is Nothing Then Return def
                         Dim p = a.Value.Split(","c)
                         Return New GridLine(CType(Integer.Parse(p(0)), GridLineType), Color.FromArgb(Integer.Parse(p(1))))
                     End Function
            s.HorizontalGridLine = gl("hGrid", s.HorizontalGridLine) : s.VerticalGridLine = gl("vGrid", s.VerticalGridLine)
            s.TabBackColor = ColorOf(e, "tabColor")
            s.DefaultStyle.Font = FontOf(e, "font") : s.DefaultStyle.BackColor = ColorOf(e, "back") : s.DefaultStyle.ForeColor = ColorOf(e, "fore")
            s.DefaultStyle.HorizontalAlignment = CType(Int(e, "hAlign", 0), CellHorizontalAlignment)
            s.AutoCalculation = Bool(e, "autoCalc", True) : s.Iteration = Bool(e, "iteration", False)
            If e.Attribute("maxChange") IsNot Nothing Then s.MaximumChange = Double.Parse(e.Attribute("maxChange").Value, CultureInfo.InvariantCulture)
            s.MaximumIterations = Int(e, "maxIterations", 1)
            If e.Attribute("grayBack") IsNot Nothing Then s.GrayAreaBackColor = ColorOf(e, "grayBack")
            s.LockBackColor = ColorOf(e, "lockBack")
            If e.Attribute("selBack") IsNot Nothing Then s.SelectionBackColor = ColorOf(e, "selBack")
            If e.Attribute("selFore") IsNot Nothing Then s.SelectionForeColor = ColorOf(e, "selFore")
            For Each ce In e.Elements("Cell")
                Dim g = s.GridOf(Int(ce, "a", 0))
                Dim d = g.EnsureCell(Int(ce, "r", 0), Int(ce, "c", 0))
                d.Formula = Str(ce, "f")
                If d.Formula Is Nothing Then d.Value = ValOf(ce)
                d.Note = Str(ce, "note") : d.Tag = Str(ce, "tag")
                d.Font = FontOf(ce, "font") : d.BackColor = ColorOf(ce, "back") : d.ForeColor = ColorOf(ce, "fore")
                If ce.Attribute("hAlign") IsNot Nothing Then d.HAlign = CType(Int(ce, "hAlign", 0), CellHorizontalAlignment)
                If ce.Attribute("vAlign") IsNot Nothing Then d.VAlign = CType(Int(ce, "vAlign", 0), CellVerticalAlignment)
                If ce.Attribute("locked") IsNot Nothing Then d.Locked = Bool(ce, "locked", False)
                d.RowSpan = Int(ce, "rowSpan", 1) : d.ColumnSpan = Int(ce, "colSpan", 1)
                d.Border = BorderOf(ce) : d.CellType = ReadCellType(ce)
            Next
            For Each me2 In e.Elements.Where(Function(x) x.Name.LocalName = "Row" OrElse x.Name.LocalName = "Column")
                Dim g = s.GridOf(Int(me2, "a", 0))
                Dim m = If(me2.Name.LocalName = "Row", g.EnsureRow(Int(me2, "i", 0)), g.EnsureCol(Int(me2, "i", 0)))
                m.Size = Sng(me2, "size", -1)
                m.Font = FontOf(me2, "font") : m.BackColor = ColorOf(me2, "back") : m.ForeColor = ColorOf(me2, "fore")
                If me2.Attribute("hAlign") IsNot Nothing Then m.HAlign = CType(Int(me2, "hAlign", 0), CellHorizontalAlignment)
                If me2.Attribute("vAlign") IsNot Nothing Then m.VAlign = CType(Int(me2, "vAlign", 0), CellVerticalAlignment)
                If me2.Attribute("locked") IsNot Nothing Then m.Locked = Bool(me2, "locked", False)
                m.Visible = Bool(me2, "visible", True) : m.Resizable = Bool(me2, "resizable", True) : m.PageBreak = Bool(me2, "pageBreak", False)
                m.MergePolicy = CType(Int(me2, "merge", 0), MergePolicy)
                m.AllowAutoSort = Bool(me2, "autoSort", False) : m.ShowSortIndicator = Bool(me2, "showSort", True)
                m.SortIndicator = CType(Int(me2, "sort", 0), SortIndicator)
                m.Formula = Str(me2, "formula") : m.Tag = Str(me2, "tag")
                m.Border = BorderOf(me2) : m.CellType = ReadCellType(me2)
            Next
            Dim pe = e.Element("PrintInfo")
            If pe IsNot Nothing Then
                Dim p = s.PrintInfo
                p.Header = If(Str(pe, "header"), "") : p.Footer = If(Str(pe, "footer"), "") : p.Printer = Str(pe, "printer") : p.JobName = If(Str(pe, "job"), "")
                p.Orientation = CType(Int(pe, "orientation", 0), PrintOrientation)
                Dim mg = If(pe.Attribute("margins")?.Value, "").Split(","c)
                If mg.Length = 6 Then p.Margin = New PrintMargin With {.Left = CInt(mg(0)), .Top = CInt(mg(1)), .Right = CInt(mg(2)), .Bottom = CInt(mg(3)), .Header = CInt(mg(4)), .Footer = CInt(mg(5))}
            End If
            Return s
        End Function

#Region "Text files"
        Private Shared Function Delim(s As String, def As String) As String
            Return If(String.IsNullOrEmpty(s), def, s)
        End Function
        Private Shared Function Unquote(field As String, q As String) As String
            If String.IsNullOrEmpty(q) Then Return field
            If field.Length >= 2 * q.Length AndAlso field.StartsWith(q) AndAlso field.EndsWith(q) Then
                Return field.Substring(q.Length, field.Length - 2 * q.Length).Replace(q & q, q)
            End If
            Return field
        End Function
        ''' <summary>Reads a delimited text file into the sheet, with header texts when asked.</summary>
        Public Function LoadTextFile(fileName As String, unformatted As Boolean, includeHeaders As IncludeHeaders, rowDelimiter As String, columnDelimiter As String, cellDelimiter As String) As Boolean
            Try
                Dim text = File.ReadAllText(fileName, Encoding.Default)
                Dim rd = Delim(rowDelimiter, vbCrLf), cd = Delim(columnDelimiter, vbTab)
                Dim lines = text.Split({rd}, StringSplitOptions.None).ToList
                If lines.Count > 0 AndAlso lines(lines.Count - 1).Length = 0 Then lines.RemoveAt(lines.Count - 1)
                Dim incColHdr = (includeHeaders And IncludeHeaders.ColumnHeadersCustomOnly) <> 0
                Dim incRowHdr = (includeHeaders And IncludeHeaders.RowHeadersCustomOnly) <> 0
                Dim r0 = If(incColHdr, 1, 0), c0 = If(incRowHdr, 1, 0)
                Dim rows = lines.Select(Function(l) l.Split({cd}, StringSplitOptions.None).Select(Function(f) Unquote(f, cellDelimiter)).ToArray).ToList
                Dim ncol = If(rows.Count = 0, 0, rows.Max(Function(x) x.Length)) - c0
                If lines.Count - r0 > RowCount Then RowCount = lines.Count - r0
                If ncol > ColumnCount Then ColumnCount = ncol
                For i = 0 To rows.Count - 1
                    Dim f = rows(i)
                    For j = 0 To f.Length - 1
                        Dim r = i - r0, c = j - c0
                        If r < 0 AndAlso c >= 0 Then
                            If f(j) <> "" Then PutValue(AreaColumnHeader, Math.Max(0, HdrRowCount - 1), c, f(j))
                        ElseIf c < 0 AndAlso r >= 0 Then
                            If f(j) <> "" Then PutValue(AreaRowHeader, r, Math.Max(0, HdrColCount - 1), f(j))
                        ElseIf r >= 0 AndAlso c >= 0 Then
                            Dim d = Data.EnsureCell(r, c)
                            d.Formula = Nothing : d.Value = Normalize(ParseText(AreaData, r, c, f(j)))
                        End If
                    Next
                Next
                Calc.Invalidate() : RaiseChanged(True)
                Return True
            Catch ex As IOException
                Return False
            End Try
        End Function
        Public Function SaveTextFile(fileName As String, unformatted As Boolean, includeHeaders As IncludeHeaders, rowDelimiter As String, columnDelimiter As String, cellDelimiter As String) As Boolean
            Return SaveTextFileRange(0, 0, NonEmptyRowCount, NonEmptyColumnCount, fileName, unformatted, includeHeaders, rowDelimiter, columnDelimiter, cellDelimiter)
        End Function
        Public Function SaveTextFileRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, fileName As String, unformatted As Boolean, includeHeaders As IncludeHeaders, rowDelimiter As String, columnDelimiter As String, cellDelimiter As String) As Boolean
            Span(AreaData, row, column, rowCount, columnCount)
            Dim rd = Delim(rowDelimiter, vbCrLf), cd = Delim(columnDelimiter, vbTab), q = If(cellDelimiter, "")
            Dim quote = Function(s As String) If(q = "", s, q & s.Replace(q, q & q) & q)
            Dim incColHdr = (includeHeaders And IncludeHeaders.ColumnHeadersCustomOnly) <> 0
            Dim incRowHdr = (includeHeaders And IncludeHeaders.RowHeadersCustomOnly) <> 0
            Dim sb As New StringBuilder
            If incColHdr Then
                Dim f As New List(Of String)
                If incRowHdr Then f.Add(quote(""))
                For c = column To column + columnCount - 1 : f.Add(quote(ValueText(CellValue(AreaColumnHeader, Math.Max(0, HdrRowCount - 1), c)))) : Next
                sb.Append(String.Join(cd, f)).Append(rd)
            End If
            For r = row To row + rowCount - 1
                Dim f As New List(Of String)
                If incRowHdr Then f.Add(quote(ValueText(CellValue(AreaRowHeader, r, Math.Max(0, HdrColCount - 1)))))
                For c = column To column + columnCount - 1
                    Dim v = CellValue(AreaData, r, c)
                    f.Add(quote(If(unformatted, ValueText(v), FormatValue(AreaData, r, c, v))))
                Next
                sb.Append(String.Join(cd, f)).Append(rd)
            Next
            Try
                File.WriteAllText(fileName, sb.ToString, Encoding.Default)
                Return True
            Catch ex As IOException
                Return False
            End Try
        End Function
#End Region

#Region "Excel"
        ''' <summary>Fills the sheet from one sheet of an Excel workbook and takes its name.</summary>
        Public Function OpenExcel(fileName As String, sheetName As String) As Boolean
            Try
                Using fs = File.OpenRead(fileName)
                    Dim wb = NUser.WorkbookFactory.Create(fs)
                    Dim sh = If(String.IsNullOrEmpty(sheetName), wb.GetSheetAt(0), wb.GetSheet(sheetName))
                    If sh Is Nothing Then Return False
                    Data.Clear() : ColHdr.Clear() : RowHdr.Clear()
                    Dim maxR = -1, maxC = -1
                    For r = sh.FirstRowNum To sh.LastRowNum
                        Dim row = sh.GetRow(r)
                        If row Is Nothing Then Continue For
                        For Each cell In row.Cells
                            Dim v As Object = Nothing, f As String = Nothing
                            Dim kind = cell.CellType
                            If kind = NUser.CellType.Formula Then
                                f = cell.CellFormula
                                kind = cell.CachedFormulaResultType
                            End If
                            Select Case kind
                                Case NUser.CellType.Numeric
                                    v = If(NUser.DateUtil.IsCellDateFormatted(cell), CObj(cell.DateCellValue), CObj(cell.NumericCellValue))
                                Case NUser.CellType.String : v = cell.StringCellValue
                                Case NUser.CellType.Boolean : v = cell.BooleanCellValue
                                Case NUser.CellType.Error : v = CalcSheet.ErrorOf(cell.ErrorCellValue)
                            End Select
                            If f IsNot Nothing Then
                                Try
                                    Calc.Check(f)
                                Catch ex As ParseException
                                    f = Nothing
                                End Try
                            End If
                            Dim d = Data.EnsureCell(r, cell.ColumnIndex)
                            d.Formula = f : d.Value = If(f Is Nothing, Normalize(v), Nothing)
                            maxR = Math.Max(maxR, r) : maxC = Math.Max(maxC, cell.ColumnIndex)
                        Next
                    Next
                    m_RowCount = Math.Max(m_RowCount, maxR + 1) : m_ColumnCount = Math.Max(m_ColumnCount, maxC + 1)
                    m_SheetName = sh.SheetName : NameSet = True
                End Using
                Calc.Invalidate() : RaiseChanged(True)
                Return True
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is NPOI.POIFS.FileSystem.OfficeXmlFileException OrElse TypeOf ex Is NPOI.Util.RecordFormatException
                Return False
            End Try
        End Function

        Friend Sub WriteExcel(wb As HSSFWorkbook, includeHeaders As IncludeHeaders)
            Dim name = New String(SheetName.Select(Function(ch) If("[]:*?/\".IndexOf(ch) >= 0, "_"c, ch)).ToArray)
            If name.Length = 0 Then name = "Sheet"
            If name.Length > 31 Then name = name.Substring(0, 31)
            Dim baseName = name, n = 1
            Do While wb.GetSheet(name) IsNot Nothing
                n += 1 : name = Left(baseName, 28) & "(" & n & ")"
            Loop
            Dim sh = wb.CreateSheet(name)
            Dim incColHdr = (includeHeaders And IncludeHeaders.ColumnHeadersCustomOnly) <> 0
            Dim incRowHdr = (includeHeaders And IncludeHeaders.RowHeadersCustomOnly) <> 0
            Dim r0 = If(incColHdr, HdrRowCount, 0), c0 = If(incRowHdr, HdrColCount, 0)
            Dim put = Sub(r As Integer, c As Integer, v As Object, f As String)
                          If r >= 65536 OrElse c >= 256 Then Return
                          Dim row = If(sh.GetRow(r), sh.CreateRow(r))
                          Dim cell = row.CreateCell(c)
                          If f IsNot Nothing Then
                              Try
                                  cell.SetCellFormula(CalcSheet.ShiftFormula(f, r0, c0))
                                  Return
                              Catch
                              End Try
                          End If
                          If TypeOf v Is Double Then
                              cell.SetCellValue(CDbl(v))
                          ElseIf TypeOf v Is Boolean Then
                              cell.SetCellValue(CBool(v))
                          ElseIf TypeOf v Is Date Then
                              cell.SetCellValue(CDate(v))
                          ElseIf TypeOf v Is CalcEngine.CalcError Then
                              cell.SetCellErrorValue(CalcSheet.ErrorCode(DirectCast(v, CalcEngine.CalcError)))
                          ElseIf v IsNot Nothing Then
                              cell.SetCellValue(Convert.ToString(v, CultureInfo.CurrentCulture))
                          End If
                      End Sub
            If incColHdr Then
                For Each kv In ColHdr.Cells
                    If kv.Value.Value IsNot Nothing Then put(Grid.RowOf(kv.Key), Grid.ColOf(kv.Key) + c0, kv.Value.Value, Nothing)
                Next
            End If
            If incRowHdr Then
                For Each kv In RowHdr.Cells
                    If kv.Value.Value IsNot Nothing Then put(Grid.RowOf(kv.Key) + r0, Grid.ColOf(kv.Key), kv.Value.Value, Nothing)
                Next
            End If
            For Each kv In Data.Cells
                If kv.Value.HasData Then put(Grid.RowOf(kv.Key) + r0, Grid.ColOf(kv.Key) + c0, kv.Value.Value, kv.Value.Formula)
            Next
        End Sub
#End Region
    End Class

    Partial Class FpSpread
        ''' <summary>Writes the book as XML (root element Spread, one Sheet element per sheet).</summary>
        Public Function Save(fileName As String, dataOnly As Boolean) As Boolean
            Try
                Using fs = File.Create(fileName)
                    Return Save(fs, dataOnly)
                End Using
            Catch ex As IOException
                Return False
            Catch ex As UnauthorizedAccessException
                Return False
            End Try
        End Function
        ''' <summary>
        ''' dataOnly is never read in this stub, so formatting, cell types and print settings are
        ''' written whether it is True or False; in FarPoint Spread, Save with dataOnly set to True
        ''' stores only the data.
        ''' </summary>
        Public Function Save(stream As Stream, dataOnly As Boolean) As Boolean
            Dim settings As New XmlWriterSettings With {.Indent = True, .CloseOutput = False, .Encoding = New UTF8Encoding(False), .CheckCharacters = True}
            Using w = XmlWriter.Create(stream, settings)
                w.WriteStartDocument()
                w.WriteStartElement("Spread")
                w.WriteAttributeString("version", "1")
                w.WriteAttributeString("activeSheet", ActiveSheetIndex.ToString(CultureInfo.InvariantCulture))
                w.WriteStartElement("Options")
                For Each p In OptionProperties()
                    Dim v = p.GetValue(Me, Nothing)
                    w.WriteAttributeString(p.Name, If(TypeOf v Is Double, CDbl(v).ToString("R", CultureInfo.InvariantCulture), Convert.ToInt32(v).ToString(CultureInfo.InvariantCulture)))
                Next
                w.WriteAttributeString("TabStripEditable", If(TabStrip.Editable, "1", "0"))
                w.WriteAttributeString("TabStripButtonPolicy", CInt(TabStrip.ButtonPolicy).ToString(CultureInfo.InvariantCulture))
                w.WriteEndElement()
                For Each s In Sheets
                    s.WriteXml(w)
                Next
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
            Return True
        End Function
        ''' <summary>Replaces the sheets by those of a saved book; other elements are ignored.</summary>
        Public Function Open(fileName As String) As Boolean
            Try
                Using fs = File.OpenRead(fileName)
                    Return Open(fs)
                End Using
            Catch ex As IOException
                Return False
            End Try
        End Function
        Public Function Open(stream As Stream) As Boolean
            Dim doc As XDocument
            Try
                doc = XDocument.Load(stream)
            Catch ex As XmlException
                Return False
            End Try
            If doc.Root Is Nothing OrElse doc.Root.Name.LocalName <> "Spread" Then Return False
            Dim opt = doc.Root.Element("Options")
            If opt IsNot Nothing Then
                For Each p In OptionProperties()
                    Dim a0 = opt.Attribute(p.Name)
                    If a0 Is Nothing Then Continue For
                    Try
                        If p.PropertyType Is GetType(Double) Then
                            p.SetValue(Me, Double.Parse(a0.Value, CultureInfo.InvariantCulture), Nothing)
                        ElseIf p.PropertyType Is GetType(Boolean) Then
                            p.SetValue(Me, a0.Value <> "0", Nothing)
                        Else
                            p.SetValue(Me, [Enum].ToObject(p.PropertyType, Integer.Parse(a0.Value, CultureInfo.InvariantCulture)), Nothing)
                        End If
                    Catch ex As FormatException
                    End Try
                Next
                TabStrip.Editable = Bool(opt, "TabStripEditable", False)
                TabStrip.ButtonPolicy = CType(Int(opt, "TabStripButtonPolicy", 1), TabStripButtonPolicy)
            End If
            Dim list = doc.Root.Elements("Sheet").Select(Function(e) SheetView.ReadXml(e)).ToList
            Sheets.Clear()
            For Each s In list : Sheets.Add(s) : Next
            Dim a = doc.Root.Attribute("activeSheet")
            If a IsNot Nothing Then ActiveSheetIndex = Integer.Parse(a.Value, CultureInfo.InvariantCulture)
            Return True
        End Function

        ''' <summary>The stored display options of the spread (Boolean, enum and Double properties).</summary>
        Private Function OptionProperties() As IEnumerable(Of Reflection.PropertyInfo)
            Return GetType(FpSpread).GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly).
                Where(Function(p) p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters.Length = 0 AndAlso
                          (p.PropertyType Is GetType(Boolean) OrElse p.PropertyType Is GetType(Double) OrElse p.PropertyType.IsEnum) AndAlso
                          p.Name <> "ActiveSheetIndex")
        End Function

        ''' <summary>Writes every sheet to an Excel 97-2003 (.xls) workbook.</summary>
        Public Function SaveExcel(fileName As String, includeHeaders As IncludeHeaders) As Boolean
            Try
                Dim wb As New HSSFWorkbook
                For Each s In Sheets : s.WriteExcel(wb, includeHeaders) : Next
                Using fs = File.Create(fileName)
                    wb.Write(fs)
                End Using
                Return True
            Catch ex As IOException
                Return False
            End Try
        End Function

        ''' <summary>The sheet names of an Excel workbook (empty when it can't be read).</summary>
        Public Shared Function GetExcelSheetNames(fileName As String) As String()
            Try
                Using fs = File.OpenRead(fileName)
                    Dim wb = NUser.WorkbookFactory.Create(fs)
                    Return Enumerable.Range(0, wb.NumberOfSheets).Select(Function(i) wb.GetSheetName(i)).ToArray
                End Using
            Catch ex As Exception
                Return New String() {}
            End Try
        End Function
    End Class
End Namespace
