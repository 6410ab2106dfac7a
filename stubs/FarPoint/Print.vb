' Stands in for FarPoint Spread's printing (FpSpread.PrintSheet with the sheet's PrintInfo): pages are
' drawn through System.Drawing.Printing, previewed with PrintPreviewDialog when PrintInfo.Preview is set.
Imports System.Drawing.Printing

Namespace FarPoint.Win.Spread
    Partial Class FpSpread
        ''' <summary>Prints one sheet, or every sheet for -1, as each sheet's PrintInfo says.</summary>
        Public Sub PrintSheet(sheetIndex As Integer)
            Dim list = If(sheetIndex < 0, Sheets.ToList, New List(Of SheetView) From {Sheets(sheetIndex)})
            If list.Count = 0 Then Return
            Dim info = list(0).PrintInfo
            Using doc As New SheetPrintDocument(list)
                If Not String.IsNullOrEmpty(info.Printer) Then doc.PrinterSettings.PrinterName = info.Printer
                If info.Orientation <> PrintOrientation.Auto Then doc.DefaultPageSettings.Landscape = (info.Orientation = PrintOrientation.Landscape)
                doc.DefaultPageSettings.Margins = New Margins(info.Margin.Left, info.Margin.Right, info.Margin.Top, info.Margin.Bottom)
                doc.DocumentName = If(String.IsNullOrEmpty(info.JobName), list(0).SheetName, info.JobName)
                If info.ShowPrintDialog AndAlso Not info.Preview Then
                    ' Mono's print to file is given no file name and ends the program: the dialog does not offer it.
                    Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True, .AllowPrintToFile = False}
                        If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                    End Using
                End If
                If info.Preview Then
                    Using dlg As New PrintPreviewDialog With {.Document = doc, .Width = 800, .Height = 600}
                        dlg.ShowDialog(Me)
                    End Using
                Else
                    ' Mono hands a landscape print to CUPS with the option "landscape", and CUPS turns every page after the first: the print goes on the paper turned.
                    If doc.DefaultPageSettings.Landscape Then
                        Dim paper = doc.DefaultPageSettings.PaperSize
                        doc.DefaultPageSettings.PaperSize = New PaperSize(paper.PaperName, paper.Height, paper.Width)
                        doc.DefaultPageSettings.Landscape = False
                    End If
                    doc.Print()
                End If
            End Using
        End Sub
    End Class

    ''' <summary>Lays the used cells of the sheets out on pages: rows down, then column bands across.</summary>
    Friend Class SheetPrintDocument
        Inherits PrintDocument
        Private ReadOnly m_Sheets As List(Of SheetView)
        Private m_Sheet, m_Row, m_Col, m_Page As Integer

        Public Sub New(sheets As List(Of SheetView))
            m_Sheets = sheets
        End Sub
        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            m_Sheet = 0 : m_Row = 0 : m_Col = 0 : m_Page = 0
            MyBase.OnBeginPrint(e)
        End Sub
        Protected Overrides Sub OnQueryPageSettings(e As QueryPageSettingsEventArgs)
            ' Mono's preview draws each page on the paper as it stands: a landscape page is previewed on the paper turned.
            If PrintController.IsPreview AndAlso e.PageSettings.Landscape Then
                e.PageSettings.PaperSize = New PaperSize(e.PageSettings.PaperSize.PaperName, e.PageSettings.PaperSize.Height, e.PageSettings.PaperSize.Width)
                e.PageSettings.Landscape = False
            End If
            MyBase.OnQueryPageSettings(e)
        End Sub
        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim s = m_Sheets(m_Sheet)
            Dim info = s.PrintInfo
            Dim g = e.Graphics
            Dim b = e.MarginBounds
            Dim font = If(s.DefaultStyle.Font, Control.DefaultFont)
            Dim lineH = font.GetHeight(g) + 4
            ' Mono's print (not its preview) places text at its layout box times 100/72 and sizes it 4/3 of its font (lines and boxes as given): text boxes and fonts are scaled back (by 0.72 and 0.75)
            Dim k = If(Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintController.IsPreview, 0.72F, 1.0F)
            Dim textRect = Function(x0 As Single, y0 As Single, w As Single, h As Single) New RectangleF(x0 * k, y0 * k, w * k, h * k)
            Dim textFont = Function(f As Font) New Font(f.FontFamily, f.Size * If(k < 1, 0.75F, 1.0F), f.Style, f.Unit)
            ' NoClip: Mono lays printed text out in printer pixels, so a line clipped to its cell would vanish.
            Dim hdrFmt As New StringFormat With {.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip}
            m_Page += 1
            Dim top = b.Top, bottom = b.Bottom
            If Not String.IsNullOrEmpty(info.Header) Then
                g.DrawString(info.Header.Replace("/p", m_Page.ToString), textFont(font), Brushes.Black, textRect(b.Left, b.Top, b.Width, lineH), hdrFmt)
                top += CInt(lineH * 1.5)
            End If
            If Not String.IsNullOrEmpty(info.Footer) Then
                bottom -= CInt(lineH * 1.5)
                g.DrawString(info.Footer.Replace("/p", m_Page.ToString), textFont(font), Brushes.Black, textRect(b.Left, bottom + lineH / 2, b.Width, lineH), hdrFmt)
            End If
            Dim nRows = Math.Max(1, s.NonEmptyRowCount), nCols = Math.Max(1, s.NonEmptyColumnCount)
            Dim hdrW = If(info.ShowRowHeaders, s.PreferredRowHeaderWidth(Math.Max(0, s.HdrColCount - 1)), 0)
            ' the columns of this band
            Dim x As Single = b.Left + hdrW
            Dim lastCol = m_Col
            Do While lastCol < nCols AndAlso (lastCol = m_Col OrElse x + s.Columns(lastCol).Width <= b.Right)
                x += s.Columns(lastCol).Width : lastCol += 1
            Loop
            Dim y As Single = top
            Dim pen = Pens.Gray
            Dim cellRect = Function(x0 As Single, y0 As Single, w As Single) textRect(x0 + 2, y0 + 2, w - 4, lineH - 4)
            If info.ShowColumnHeaders Then
                x = b.Left + hdrW
                For c = m_Col To lastCol - 1
                    Dim w = s.Columns(c).Width
                    g.FillRectangle(Brushes.Gainsboro, x, y, w, lineH) : g.DrawRectangle(pen, x, y, w, lineH)
                    g.DrawString(s.Columns(c).Label, textFont(font), Brushes.Black, cellRect(x, y, w), hdrFmt)
                    x += w
                Next
                y += lineH
            End If
            Dim r = m_Row
            Do While r < nRows AndAlso y + lineH <= bottom
                x = b.Left
                If info.ShowRowHeaders Then
                    g.FillRectangle(Brushes.Gainsboro, x, y, hdrW, lineH) : g.DrawRectangle(pen, x, y, hdrW, lineH)
                    g.DrawString(s.GetRowLabel(r, Math.Max(0, s.HdrColCount - 1)), textFont(font), Brushes.Black, cellRect(x, y, hdrW), hdrFmt)
                    x += hdrW
                End If
                For c = m_Col To lastCol - 1
                    Dim w = s.Columns(c).Width
                    If info.ShowGrid Then g.DrawRectangle(pen, x, y, w, lineH)
                    Dim v = s.GetValue(r, c)
                    ' Mono ends with "..." only text it may wrap (not NoWrap): a long text is cut at its cell, as the grid shows it
                    Dim fmt As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoClip}
                    If TypeOf v Is Double Then fmt.Alignment = StringAlignment.Far
                    Dim cellFont = If(s.Cells(r, c).Font, font)
                    g.DrawString(FpSpread.FitGeneral(v, s.GetText(r, c), cellFont, w), textFont(cellFont), Brushes.Black, cellRect(x, y, w), fmt)
                    x += w
                Next
                y += lineH : r += 1
            Loop
            ' next page: more rows of this band, else the next band, else the next sheet
            If r < nRows Then
                m_Row = r
            ElseIf lastCol < nCols Then
                m_Row = 0 : m_Col = lastCol
            Else
                m_Sheet += 1 : m_Row = 0 : m_Col = 0
            End If
            e.HasMorePages = m_Sheet < m_Sheets.Count
        End Sub
    End Class
End Namespace
