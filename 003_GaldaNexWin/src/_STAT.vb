' Formats the results of an eigenvalue analysis as paged text and writes it through
' STAT.VSTOutput, and adds page-setting and print-document types for reports and charts.
' SetACPParam copies principal component settings into the single shared STATParam. VST_PrintValue
' then reads that state to choose its sections: a triangular coordinate table when Coor is set, a
' vector table when Vect is set, and always an eigenvalue table. Each section is built in a string
' buffer that is flushed every 50 rows and at the section's end. PagePrintDocument turns landscape
' pages into portrait pages with swapped sizes, but only on Mono.
Imports GaldaNex.Win.PrincipalComponentAnalysis

'***********************************************************************
'* Module:   _STAT.BAS
'* Created:  28/08/1997
'* Purpose:  Módulo de Procesamiento Estadístico.
'***********************************************************************

Public Class _STAT

    '***********************************************************************

    Public Structure STATParam

        Dim NDIM As Integer                  ' IMPORTANTE Tamaño máximo

        ''' <summary>
        ''' SetACPParam fills this from the analysis row count.
        ''' </summary>
        Dim CountI As Integer                    ' Número de variables
        Dim CountIPrint As Integer                   ' Número de puntos
        Dim CountISupplementary As Integer                   ' Puntos suplementarios

        ''' <summary>
        ''' SetACPParam fills this from the analysis column count.
        ''' </summary>
        Dim CountJ As Integer                    ' Número de puntos
        ''' <summary>
        ''' VST_PrintValue prints this many variable rows in every table, and it is the upper index
        ''' for ColIden and the eigenvalue list.
        ''' </summary>
        Dim CountJPrint As Integer                   ' Número de observaciones
        Dim CountJSupplementary As Integer                   ' Observaciones suplementarias

        ''' <summary>
        ''' VST_PrintValue prints this many factor columns in the vector table.
        ''' </summary>
        Dim CountFeatures As Integer                    ' Número de ejes factoriales

        ''' <summary>
        ''' Vect and Coor switch the vector and coordinate sections of VST_PrintValue on or off.
        ''' </summary>
        Dim Vect As Boolean
        Dim Coor As Boolean
        Dim Cent As Boolean
        Dim Norm As Boolean
        Dim dTable As Double

        Dim IPrint As STATSelectPoint        ' Selección de imprisión
        Dim JPrint As STATSelectPoint        ' Selección de imprisión
        Dim PlotI As STATSelectPoint         ' Selección de gráficos
        Dim JPlot As STATSelectPoint         ' Selección de gráficos

        Dim Method As STATMethod

        Dim RowIden() As String               ' Identificador de filas
        ''' <summary>
        ''' VST_PrintValue reads this from index 1 up to CountJPrint, so it must be filled to at
        ''' least that index before printing.
        ''' </summary>
        Dim ColIden() As String               ' Identificador de columnas

    End Structure


    Enum STATSelectPoint

        sspNull = 0
        PalSelect = 1
        SupSelect = 2
        sspAll = 3

    End Enum

    ''' <summary>
    ''' In VST_PrintValue, Afc prints the first eigenvalue on its own line and lists eigenvalues
    ''' from 2. Any other value uses the Acp layout.
    ''' </summary>
    Enum STATMethod
        Afc = 1
        Acp = 2
    End Enum

    '***********************************************************************

    'variables privadas
    Private m_Param As STATParam

    ''' <summary>
    ''' m_Param keeps its default values until SetACPParam runs, so Method is 0 and printing takes
    ''' the Acp eigenvalue layout.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Both getters return the same stored structure. Being a Structure, it comes back as a copy,
    ''' so changing it does not affect this object.
    ''' </summary>
    Public Function GetAFCParam() As STATParam
        Return m_Param
    End Function

    Public Function GetACPParam() As STATParam
        Return m_Param
    End Function

    ''' <summary>
    ''' Copies the principal component settings field by field and marks the method as Acp. Param is
    ''' only read, never changed.
    ''' </summary>
    Public Function SetACPParam(ByRef Param As PrincipalComponentAnalysis.Param) As Boolean

        m_Param.Method = STATMethod.Acp
        m_Param.NDIM = Param.NDIM
        m_Param.CountFeatures = Param.FactorCount
        m_Param.CountI = Param.RowCount
        m_Param.CountIPrint = Param.ActiveRowCount
        m_Param.CountISupplementary = Param.SupplementaryRowCount
        m_Param.CountJ = Param.ColumnCount
        m_Param.CountJPrint = Param.ActiveColumnCount
        m_Param.CountJSupplementary = Param.SupplementaryColumnCount
        m_Param.IPrint = Param.IPrint
        m_Param.JPrint = Param.JPrint
        m_Param.PlotI = Param.RowPlotSelection
        m_Param.JPlot = Param.JPlot
        m_Param.Vect = Param.Vect
        m_Param.Norm = Param.Norm
        m_Param.Cent = Param.Cent
        m_Param.Coor = Param.Coor

    End Function

    ''' <summary>
    ''' Arrays are read from index 1: dVector(variable, factor), pdVal(eigenvalue) and
    ''' vCOOR(variable, variable). vCOOR is only read when Coor is set, so it must be passed in that
    ''' case. pdTrace is the divisor for every percentage.
    ''' </summary>
    Public Function VST_PrintValue(ByRef dVector(,) As Double, ByRef pdVal() As Double, _
            ByVal pdTrace As Double, Optional ByRef vCOOR(,) As Double = Nothing) As Boolean

        Dim indexPag As Integer
        Const PAGELONG As Integer = 50
        Dim i As Integer, j As Integer, d As Integer, k As Integer
        Dim BLANCO As Integer
        Dim NBLANCO As Integer = 12
        Dim ninmax As Integer = m_Param.CountFeatures, njmax As Integer = m_Param.CountJPrint
        indexPag = 0
        Dim pcmtoten As Double
        Dim accpcmtoten As Double
        Dim indicewid As Integer
        Dim sIden As String
        Dim sCadena As String = ""
        Dim FC As String = ""
        For j = 1 To ninmax
            ' One segment per factor column: 16 dashes plus "*" is 17 characters, the width of a
            ' vector cell (15-character number plus " |").
            FC = FC & "————————————————*"
        Next j
        Dim bRet As Boolean

        '*  Imprimir Coordenadas 
        If m_Param.Coor = True Then
            ' Coordinates are printed in blocks of NBLANCO = 12 columns. With 30 variables, d
            ' takes the values 1, 13 and 25, and the last header shows columns 25 to 30.
            d = 1
            Do
                indexPag = 0
                sCadena = sCadena & ControlChars.NewLine & ControlChars.FormFeed & ControlChars.NewLine
                sCadena = sCadena & VstResources.mainres.GetString("str111") & ControlChars.NewLine & ControlChars.NewLine
                sCadena = sCadena & Space(9)
                For j = d To d + NBLANCO - 1
                    sCadena = sCadena & m_Param.ColIden(j).Trim.PadLeft(9)
                    ' Leaves the header early at the last variable so a partial last block does
                    ' not index past CountJPrint.
                    If j = njmax Then GoTo 10
                Next j
10:                 sCadena = sCadena & ControlChars.NewLine
                '**          Imprimir indices.
                For j = d To njmax
                    sCadena = sCadena & m_Param.ColIden(j).Trim.PadLeft(9)
                    For i = d To d + NBLANCO - 1
                        ' The value is shown in thousandths and Int rounds down: 0.4567 prints as
                        ' 456 and -0.4567 as -457.
                        sCadena = sCadena & (Int(1000 * vCOOR(j, i))).ToString.PadLeft(9)
                        ' Stopping at i = j prints only the lower triangle, so row j shows columns
                        ' d up to j, or at most d+11.
                        If i = j Then GoTo 20
                    Next i
20:                     sCadena = sCadena & ControlChars.NewLine
                    ' After 50 rows the buffer gets a form feed and a repeated column header, and
                    ' is then flushed.
                    indexPag = indexPag + 1
                    If indexPag = PAGELONG Then
                        sCadena = sCadena & ControlChars.NewLine & ControlChars.FormFeed & ControlChars.NewLine
                        sCadena = sCadena & VstResources.mainres.GetString("str111") & ControlChars.NewLine & ControlChars.NewLine
                        sCadena = sCadena & Space(9)
                        For i = d To d + NBLANCO - 1
                            sCadena = sCadena & m_Param.ColIden(i).PadLeft(9)
                            If i = njmax Then GoTo 11
                        Next i
11:                         sCadena = sCadena & ControlChars.NewLine
                        indexPag = 0
                        STAT.VSTOutput.WriteLine(sCadena)
                        sCadena = ""
                    End If
                Next j
                STAT.VSTOutput.WriteLine(sCadena)
                sCadena = ""
                d = d + NBLANCO
                If d > njmax Then Exit Do
            Loop
        End If

        STAT.VSTOutput.WriteLine(sCadena)
        sCadena = ""

        '*  Imprimir valores y coordenadas.
        indexPag = 0

        If m_Param.Vect = True Then

            sCadena = sCadena & ControlChars.NewLine & ControlChars.FormFeed & ControlChars.NewLine
            sCadena = sCadena & VstResources.mainres.GetString("str108") & ControlChars.NewLine
            ' Ten dashes plus "*" match the 11-character " Variable |" label and the row label
            ' cell (8 padded characters plus "  |").
            sCadena = sCadena & New String("—"c, 10) & "*" & FC & ControlChars.NewLine
            sCadena = sCadena & " Variable |"
            For j = 1 To ninmax
                sCadena = sCadena & VstResources.mainres.GetString("str109") & j.ToString.PadRight(2) & "|"
            Next j
            sCadena = sCadena & ControlChars.NewLine
            sCadena = sCadena & New String("—"c, 10) & "*" & FC & ControlChars.NewLine
            For k = 1 To njmax
                sCadena = sCadena & m_Param.ColIden(k).Trim.PadLeft(8) & "  |"
                For j = 1 To ninmax
                    ' Each cell shows nine decimals and keeps the minus sign through the second
                    ' format section, padded to 15 characters.
                    sCadena = sCadena & Format(dVector(k, j), "0.000000000;-0.000000000").PadLeft(15) & " |"
                Next j
                sCadena = sCadena & ControlChars.NewLine
                indexPag = indexPag + 1
                If indexPag = PAGELONG Then
                    sCadena = sCadena & ControlChars.FormFeed
                    sCadena = sCadena & " Variable |"
                    For j = 1 To ninmax
                        sCadena = sCadena & VstResources.mainres.GetString("str109") & String.Format("{0,2} ", j) & "|"
                    Next j
                    sCadena = sCadena & ControlChars.NewLine
                    sCadena = sCadena & New String("—"c, 10) & "*" & FC & ControlChars.NewLine
                    indexPag = 0
                    STAT.VSTOutput.WriteLine(sCadena)
                    sCadena = ""
                End If
            Next
        End If

        STAT.VSTOutput.WriteLine(sCadena)
        sCadena = ""

        ' Print eigen values 
        indexPag = 0
        sCadena = sCadena & ControlChars.NewLine & ControlChars.FormFeed & ControlChars.NewLine

        ' The page starts with a form feed. Afc lists eigenvalue 1 apart and starts the rows, with
        ' their percentages and running sum, at eigenvalue 2.
        If m_Param.Method = STATMethod.Afc Then

            sCadena = sCadena & "Val(1) = " & Format(pdVal(1), "0.00000000") & ControlChars.NewLine

            sCadena = sCadena & "———————*————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
            sCadena = sCadena & VstResources.mainres.GetString("str110") & ControlChars.NewLine
            sCadena = sCadena & "———————*————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine

            For j = 2 To njmax
                ' Share of the trace in percent, summed into the running total. The bar gets 85
                ' stars at 100%. Example: eigenvalue 2.5 with trace 10 gives 25%, CInt(21.25) = 21
                ' stars.
                pcmtoten = pdVal(j) * 100.0# / pdTrace
                accpcmtoten = accpcmtoten + pcmtoten
                BLANCO = CInt(pcmtoten * 85.0# / 100.0#)
                sCadena = sCadena & j.ToString.PadLeft(6) & " | " & Format(pdVal(j), "0.00000000 ") & "|  " & _
                        Format(pcmtoten, "##0.000").PadLeft(7) & " | " & Format(accpcmtoten, "##0.000").PadLeft(7) & " |"
                indicewid = 0
                For i = 1 To BLANCO
                    sCadena = sCadena & "*"
                    indicewid = indicewid + 1
                    ' A "|" follows every 16th star, so the 21-star bar gets a single marker after
                    ' its 16th star.
                    If indicewid = 16 Then
                        sCadena = sCadena & "|"
                        indicewid = 0
                    End If
                Next i
                sCadena = sCadena & ControlChars.NewLine
                indexPag = indexPag + 1
                If indexPag = PAGELONG Then
                    sCadena = sCadena & ControlChars.FormFeed & ControlChars.NewLine
                    STAT.VSTOutput.WriteLine(sCadena)
                    sCadena = ""
                    indexPag = 0
                End If
            Next j

        Else

            ' The column width follows the decimal size of the first eigenvalue: below 1000 gives
            ' 9, below a million 13, below a billion 17, otherwise 21. Example: 12345 has log10
            ' about 4.09, so 13. A negative eigenvalue gives NaN, which fails every test and gets
            ' 21.
            If Math.Log(pdVal(1)) / Math.Log(10) < 3 Then
                sCadena = sCadena & "———————*———————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sCadena = sCadena & VstResources.mainres.GetString("str116") & ControlChars.NewLine
                sCadena = sCadena & "———————*———————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sIden = Space(9)
            ElseIf Math.Log(pdVal(1)) / Math.Log(10) < 6 Then
                sCadena = sCadena & "———————*———————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sCadena = sCadena & VstResources.mainres.GetString("str117") & ControlChars.NewLine
                sCadena = sCadena & "———————*———————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sIden = Space(13)
            ElseIf Math.Log(pdVal(1)) / Math.Log(10) < 9 Then
                sCadena = sCadena & "———————*———————————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sCadena = sCadena & VstResources.mainres.GetString("str118") & ControlChars.NewLine
                sCadena = sCadena & "———————*———————————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sIden = Space(17)
            Else
                sCadena = sCadena & "———————*———————————————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sCadena = sCadena & VstResources.mainres.GetString("str119") & ControlChars.NewLine
                sCadena = sCadena & "———————*———————————————————————*——————————*—————————*" & New String("—"c, 87) & ControlChars.NewLine
                sIden = Space(21)
            End If

            ' The header is flushed before the rows so page counting starts with the first
            ' eigenvalue.
            STAT.VSTOutput.WriteLine(sCadena)
            sCadena = ""

            For j = 1 To njmax
                pcmtoten = pdVal(j) * 100.0# / pdTrace
                accpcmtoten = accpcmtoten + pcmtoten
                BLANCO = CInt(pcmtoten * 85.0# / 100.0#)
                ' Five decimals with the default grouping, right-aligned to the width chosen from
                ' the first eigenvalue.
                sCadena = sCadena & j.ToString.PadLeft(5) & " | " & _
                        FormatNumber(pdVal(j), 5, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault).PadLeft(sIden.Length) & " |  " & _
                        Format(pcmtoten, "##0.000").PadLeft(7) & " | " & Format(accpcmtoten, "##0.000").PadLeft(7) & " |"
                indicewid = 0
                For i = 1 To BLANCO
                    sCadena = sCadena & "*"
                    indicewid = indicewid + 1
                    If indicewid = 16 Then
                        sCadena = sCadena & "|"
                        indicewid = 0
                    End If
                Next i
                sCadena = sCadena & ControlChars.NewLine
                indexPag = indexPag + 1
                If indexPag = PAGELONG Then
                    sCadena = sCadena & ControlChars.FormFeed & ControlChars.NewLine
                    STAT.VSTOutput.WriteLine(sCadena)
                    sCadena = ""
                    indexPag = 0
                End If
            Next j

        End If

        STAT.VSTOutput.WriteLine(sCadena)
        sCadena = ""

        Return bRet

    End Function

#Region " IDisposable Support "

    ''' <summary>
    ''' Runs Finalize directly and then tells the garbage collector to skip the finalizer, so
    ''' cleanup runs once.
    ''' </summary>
    Public Overloads Sub Dispose()
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class


''' <summary>
''' Adds a chart print scale and a rectangle to the framework page settings. The shown code only
''' stores them.
''' </summary>
Public Class PageSettings

    Inherits System.Drawing.Printing.PageSettings

    Private m_PrintScale As C1.Win.C1Chart.PrintScaleEnum
    Private m_Rectangle As System.Drawing.Rectangle

    Public Property PrintScale() As C1.Win.C1Chart.PrintScaleEnum
        Get
            Return Me.m_PrintScale
        End Get
        Set(ByVal Value As C1.Win.C1Chart.PrintScaleEnum)
            Me.m_PrintScale = Value
        End Set
    End Property

    Public Property Rectangle() As System.Drawing.Rectangle
        Get
            Return Me.m_Rectangle
        End Get
        Set(ByVal Value As System.Drawing.Rectangle)
            Me.m_Rectangle = Value
        End Set
    End Property

End Class

''' <summary>
''' The print document of reports and charts. Mono's preview draws each page on the paper as it
''' stands: a landscape page is previewed on the paper turned.
''' </summary>
Public Class PagePrintDocument

    Inherits System.Drawing.Printing.PrintDocument

    Protected Overrides Sub OnQueryPageSettings(ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
        ' Checks for the Mono runtime by looking up its type. In a landscape preview it swaps the
        ' paper height and width and clears Landscape, so the page is laid out as a portrait page
        ' of the turned size.
        If System.Type.GetType("Mono.Runtime") IsNot Nothing AndAlso PrintController.IsPreview AndAlso e.PageSettings.Landscape Then
            ' Keeps the paper name and passes height as width and width as height.
            e.PageSettings.PaperSize = New System.Drawing.Printing.PaperSize(e.PageSettings.PaperSize.PaperName, e.PageSettings.PaperSize.Height, e.PageSettings.PaperSize.Width)
            e.PageSettings.Landscape = False
        End If
        MyBase.OnQueryPageSettings(e)
    End Sub

    ''' <summary>
    ''' Mono hands a landscape print to CUPS with the option "landscape", and CUPS turns every page
    ''' after the first: the print goes on the paper turned, as the preview does.
    ''' </summary>
    Public Shadows Sub Print()
        ' Keeps the caller's settings so they can be put back after printing.
        Dim ps As System.Drawing.Printing.PageSettings = DefaultPageSettings
        If System.Type.GetType("Mono.Runtime") IsNot Nothing AndAlso ps.Landscape Then
            ' Swaps the paper size on a clone so the caller's settings object keeps its landscape
            ' size.
            DefaultPageSettings = DirectCast(ps.Clone(), System.Drawing.Printing.PageSettings)
            DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize(ps.PaperSize.PaperName, ps.PaperSize.Height, ps.PaperSize.Width)
            DefaultPageSettings.Landscape = False
        End If
        Try
            MyBase.Print()
        Finally
            ' Restores the caller's settings in Finally, so they come back even when printing
            ' throws.
            DefaultPageSettings = ps
        End Try
    End Sub

End Class
