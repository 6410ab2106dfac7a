' Runs a correspondence analysis on the numeric table held in a spreadsheet view, writes a paged
' text report to a temporary file and fills a new sheet with the factor coordinates. Compute is
' the only entry point: it opens the shared VSTOutput writer, then calls AFCCal, AFCPrintValue,
' AFCFactor and AFCPrintFactor in that order. Each step depends on arrays filled by the one before
' it. The leading columns and rows of the table are active and the trailing ones are
' supplementary; only active cells build the axes, and supplementary points are projected onto
' them afterwards.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

''' <summary>
''' Instance state is set by Param and then by Compute, so a Param assignment must come before
''' Compute, and each Compute call overwrites the previous output file and factor sheet.
''' </summary>
Public Class CorrespondenceAnalysis
    ''' <summary>
    ''' Raw cell values of the whole input sheet, read with CDbl wherever a number is needed; rows
    ''' index observations and columns index variables.
    ''' </summary>
    Private m_DataMatrix(,) As Object
    Private m_OutputFile As String
    Private m_Param As StatInfo
    Private m_Factor As SheetView
    ''' <summary>
    ''' Header collections of the input sheet, used by the print routines for row and column labels.
    ''' </summary>
    Private m_ColumnHeader As FarPoint.Win.Spread.ColumnHeader
    Private m_RowHeader As FarPoint.Win.Spread.RowHeader

    ''' <summary>
    ''' Set by Compute when it catches an exception; a False return from Compute means this holds
    ''' the cause.
    ''' </summary>
    Public RoutineException As Exception
    ''' <summary>
    ''' Used as bit flags and tested with And: Active is bit 1, Supplementary is bit 2, and All (3)
    ''' sets both.
    ''' </summary>
    Public Enum SelectPoint
        Null = 0
        Active = 1
        Supplementary = 2
        All = 3
    End Enum

    ''' <summary>
    ''' RowCount and ColumnCount include the supplementary rows and columns, which sit at the end of
    ''' the table. ActiveRowCount, ActiveColumnCount, NDIM and dTable are derived and overwritten
    ''' during Compute.
    ''' </summary>
    Public Structure StatInfo
        Public RowCount As Integer
        Public ActiveRowCount As Integer
        Public SupplementaryRowCount As Integer
        Public ColumnCount As Integer
        Public ActiveColumnCount As Integer
        Public SupplementaryColumnCount As Integer
        Public FactorCount As Integer
        Public NDIM As Integer
        Public Vect As Boolean
        Public sOut As String
        ''' <summary>
        ''' Grand total of the active block (active rows by active columns), set by AFCCal and used
        ''' as N in every mass and coordinate formula.
        ''' </summary>
        Public dTable As Double
        Public IPrint As SelectPoint
        Public JPrint As SelectPoint
        Public RowPlotOptions As SelectPoint
        Public JPlot As SelectPoint
        ''' <summary>
        ''' Width of the label column in the report; Compute clamps it to the range 8 to 64.
        ''' </summary>
        Public HeaderPaddingValue As Integer
    End Structure

    Public ReadOnly Property OutputFile() As String
        Get
            Return m_OutputFile
        End Get
    End Property

    Public ReadOnly Property Factor() As SheetView
        Get
            Return m_Factor
        End Get
    End Property

    ''' <summary>
    ''' StatInfo is a structure, so the assigned value is copied; the changes Compute makes to its
    ''' own copy are not seen by the caller.
    ''' </summary>
    Public WriteOnly Property Param() As StatInfo
        Set(ByVal Value As StatInfo)
            m_Param = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True after the report is written and the Factor sheet is built. On any exception it
    ''' stores the exception in RoutineException and returns False, the default Boolean value.
    ''' OutputFile names the report file.
    ''' </summary>
    Public Function Compute(ByVal SheetView As SheetView) As Boolean
        Dim iColumn, iRow, iAxis As Integer, dTotalInertie As Double
        Dim dIPoid(), dJPoid() As Double, dVal() As Double
        Dim dIFactor(,), dJFactor(,) As Double, dVector(,) As Double
        Dim sTemp As String

        m_Factor = New SheetView
        Try
            m_OutputFile = System.IO.Path.GetTempFileName()
            VSTOutput = New System.IO.StreamWriter(m_OutputFile)

            ' Active columns are the first ColumnCount minus SupplementaryColumnCount columns;
            ' active rows are counted the same way from the top.
            Dim nNT As Integer = m_Param.ColumnCount - m_Param.SupplementaryColumnCount 'Nombre de trait utiliser pour calculer F(i,k)
            Dim nP As Integer = m_Param.RowCount - m_Param.SupplementaryRowCount 'Nombre de points utiliser pour calculer F(j,k)
            Dim nNBROW As Integer = m_Param.RowCount + m_Param.ColumnCount
            Dim nNBVAR As Integer = m_Param.ColumnCount 'Number max of column
            Dim nNBOBS As Integer = m_Param.RowCount 'Number max of row
            ' One extra slot so the factor arrays can be indexed by axis number from 1 to
            ' FactorCount, with index 0 left for the axis the report skips.
            Dim nNF As Integer = m_Param.FactorCount + 1

            m_Param.ActiveRowCount = nP
            m_Param.ActiveColumnCount = nNT
            m_Param.NDIM = nNBROW
            ' Example: a padding of 5 becomes 8 and a padding of 100 becomes 64.
            m_Param.HeaderPaddingValue = Math.Min(Math.Max(8, m_Param.HeaderPaddingValue), 64) 'Espace que va occuper le header dans le fichier output

            ' VB ReDim bounds are inclusive, so each array has one spare element. New Double
            ' arrays start at zero, which the accumulating loops in AFCCal and AFCFactor depend
            ' on.
            ReDim dIPoid(nNBOBS), dJPoid(nNBVAR), dVector(nNT, nNT), dVal(nNT)
            ReDim dIFactor(nNBOBS, nNF), dJFactor(nNBVAR, nNF)

            With SheetView
                ' Takes the whole input sheet, including the supplementary rows and columns.
                m_DataMatrix = .GetArray(0, 0, .RowCount, .ColumnCount)
                m_ColumnHeader = .ColumnHeader
                m_RowHeader = .RowHeader
            End With

            'Calcul the factorial
            AFCCal(dVector, dVal, dIPoid, dJPoid)

            ' Total inertia is the sum of eigenvalues 1 to nNT minus 1. Eigenvalue 0 is left out,
            ' matching the axes from 1 upward that the report and the factor sheet use.
            For iAxis = 1 To nNT - 1
                dTotalInertie = dTotalInertie + dVal(iAxis)
            Next

            ' Parameter banner: each value is right-aligned in 8 characters under the title row.
            sTemp = sTemp & "      NI      NJ      NF     NIS     NJS    Vect  IPrint  JPrint   IPlot   JPlot" & vbNewLine
            sTemp = sTemp & m_Param.RowCount.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.ColumnCount.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.FactorCount.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.SupplementaryRowCount.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.SupplementaryColumnCount.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.Vect.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.IPrint.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.JPrint.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.RowPlotOptions.ToString.PadLeft(8)
            sTemp = sTemp & m_Param.JPlot.ToString.PadLeft(8) & vbNewLine & vbNewLine

            ' Lists every column label, right-aligned in 9 characters with its 1-based number, and
            ' breaks the line after each 10 labels.
            For iColumn = 1 To nNBVAR
                iRow = iRow + 1
                sTemp = sTemp & SheetView.GetColumnLabel(0, iColumn - 1).Trim.PadLeft(9) & "(" & iColumn.ToString.PadLeft(3) & ")"
                If iRow = 10 Then
                    sTemp = sTemp & vbNewLine
                    iRow = 0
                End If
            Next iColumn

            VSTOutput.WriteLine(sTemp)
            sTemp = ""
            'Print Coordonates 
            AFCPrintValue(dVector, dVal, dTotalInertie)

            'Calcul the factor for I and J
            AFCFactor(dIFactor, dJFactor, dVector, dVal, dIPoid, dJPoid)

            'Display the factor and the ctr
            AFCPrintFactor(dIFactor, dJFactor, dVal, dIPoid, dJPoid)

            Dim PrintPoint As Integer
            If m_Param.RowPlotOptions And SelectPoint.Active Then PrintPoint = PrintPoint + nP
            If m_Param.RowPlotOptions And SelectPoint.Supplementary Then PrintPoint = PrintPoint + nNBOBS - nP
            If m_Param.JPlot And SelectPoint.Active Then PrintPoint = PrintPoint + nNT
            If m_Param.JPlot And SelectPoint.Supplementary Then PrintPoint = PrintPoint + nNBVAR - nNT

            PrintPoint = 0
            'save the factor
            With m_Factor
                ' One column per requested axis, headed F1, F2 and so on. Column k holds axis k+1,
                ' so axis 0 is never copied. Rows are reserved for every row and column point, and
                ' those not selected by the plot options stay empty at the end.
                .ColumnCount = nNF - 1
                .RowCount = nNBOBS + nNBVAR
                .Columns(0, .ColumnCount - 1).CellType = New NumberCellType
                'Create the header
                For iColumn = 0 To .ColumnCount - 1
                    .SetColumnLabel(0, iColumn, "F" & (iColumn + 1).ToString)
                Next

                'Active Individu only
                If m_Param.RowPlotOptions And SelectPoint.Active Then
                    ' Points are written in a fixed order: active rows, supplementary rows, active
                    ' columns, then supplementary columns, with PrintPoint as the next free row.
                    For iRow = 0 To nP - 1
                        .SetRowLabel(PrintPoint, 0, SheetView.GetRowLabel(iRow, 0))
                        For iColumn = 0 To .ColumnCount - 1
                            .SetValue(PrintPoint, iColumn, dIFactor(iRow, iColumn + 1))
                        Next
                        PrintPoint = PrintPoint + 1
                    Next
                End If

                'IIlustrative Individu only
                If m_Param.RowPlotOptions And SelectPoint.Supplementary Then
                    For iRow = nP To nNBOBS - 1
                        .SetRowLabel(PrintPoint, 0, SheetView.GetRowLabel(iRow, 0))
                        For iColumn = 0 To .ColumnCount - 1
                            .SetValue(PrintPoint, iColumn, dIFactor(iRow, iColumn + 1))
                        Next
                        PrintPoint = PrintPoint + 1
                    Next
                End If
                'Variable actif
                If m_Param.JPlot And SelectPoint.Active Then
                    ' Column points are labelled with the input sheet's column headers.
                    For iRow = 0 To nNT - 1
                        .SetRowLabel(PrintPoint, 0, SheetView.GetColumnLabel(0, iRow))
                        For iColumn = 0 To .ColumnCount - 1
                            .SetValue(PrintPoint, iColumn, dJFactor(iRow, iColumn + 1))
                        Next
                        PrintPoint = PrintPoint + 1
                    Next
                End If

                'Variable Illustrative
                If m_Param.JPlot And SelectPoint.Supplementary Then
                    For iRow = nNT To nNBVAR - 1
                        .SetRowLabel(PrintPoint, 0, SheetView.GetColumnLabel(0, iRow))
                        For iColumn = 0 To .ColumnCount - 1
                            .SetValue(PrintPoint, iColumn, dJFactor(iRow, iColumn + 1))
                        Next
                        PrintPoint = PrintPoint + 1
                    Next
                End If
            End With

            ' Closing the writer flushes the report so OutputFile can be read after Compute
            ' returns.
            VSTOutput.WriteLine(vbNewLine)
            VSTOutput.Close()

            Return True
        Catch ex As Exception
            RoutineException = ex
        Finally
            ' Runs on success and on failure, so the large work arrays are released either way.
            Erase dIPoid, dJPoid, dVector, dVal, dIFactor, dJFactor
        End Try
    End Function

    ''' <summary>
    ''' Turns the eigenvectors into principal coordinates. Active columns come first, then every row
    ''' through the transition formula, then the supplementary columns through the active rows. The
    ''' order matters because each step reads the coordinates the previous one produced.
    ''' </summary>
    Private Function AFCFactor(ByRef dIFactor(,) As Double _
                               , ByRef dJFactor(,) As Double _
                               , ByRef dVector(,) As Double _
                               , ByRef dVal() As Double _
                               , ByRef dIPoid() As Double _
                               , ByRef dJPoid() As Double) As Boolean
        Dim iX, iY, iAxis As Integer
        Dim nNBOBS, nNBGENE, nNBAxis, nNT, nP As Integer
        Dim dTableEffectif As Double

        nNBOBS = m_Param.RowCount
        nNBGENE = m_Param.ColumnCount
        nNBAxis = m_Param.FactorCount + 1
        nP = m_Param.ActiveRowCount
        nNT = m_Param.ActiveColumnCount
        dTableEffectif = m_Param.dTable

        'Calcul des composantes principales 
        For iY = 0 To nNT - 1
            For iAxis = 0 To nNBAxis - 1
                ' Column coordinate equals eigenvector times sqrt(eigenvalue times N divided by
                ' column mass). Example: a component of 0.6, an eigenvalue of 0.04, N = 100 and a
                ' column total of 40 give 0.6 × sqrt(0.1), about 0.19.
                dJFactor(iY, iAxis) = dVector(iY, iAxis) * Math.Sqrt(dVal(iAxis) * dTableEffectif / dJPoid(iY))
            Next iAxis
        Next iY

        'La Cooordonnee des individu
        For iX = 0 To nNBOBS - 1
            For iY = 0 To nNT - 1
                For iAxis = 0 To nNBAxis - 1
                    ' Each row, supplementary ones included, is placed at the profile-weighted
                    ' mean of the active column coordinates, divided by sqrt(eigenvalue). This
                    ' relies on dIFactor starting at zero. A zero row total or eigenvalue produces
                    ' infinity or NaN, not an exception.
                    dIFactor(iX, iAxis) = dIFactor(iX, iAxis) + dJFactor(iY, iAxis) * CDbl(m_DataMatrix.GetValue(iX, iY)) / dIPoid(iX) / Math.Sqrt(dVal(iAxis))
                Next
            Next
        Next

        'Coordonnee des variables illustratives a la distance barycentrique
        'en allant chercher les individus
        For iY = nNT To nNBGENE - 1
            For iX = 0 To nP - 1
                For iAxis = 0 To nNBAxis - 1
                    ' Supplementary columns are the mean of active row coordinates weighted by
                    ' their column profile. Only active rows count, consistent with how dJPoid was
                    ' summed for them.
                    dJFactor(iY, iAxis) = dJFactor(iY, iAxis) + dIFactor(iX, iAxis) * CDbl(m_DataMatrix.GetValue(iX, iY)) / dJPoid(iY) / Math.Sqrt(dVal(iAxis))
                Next
            Next
        Next

    End Function

    ''' <summary>
    ''' Builds row totals, column totals and the grand total, forms the symmetric matrix that is
    ''' passed to Jacobi, and receives eigenvalues in pdVal and eigenvectors in pdVector.
    ''' </summary>
    Private Function AFCCal(ByRef pdVector(,) As Double _
                            , ByRef pdVal() As Double _
                            , ByRef pdIPoid() As Double _
                            , ByRef pdJPoid() As Double) As Boolean
        Dim i, j, iY As Integer
        Dim dTraceTable As Double
        Dim nNbGene, nNbObs, nNT, nP As Integer
        Dim sinst As New _STAT

        nNbGene = m_Param.ColumnCount
        nNbObs = m_Param.RowCount
        nP = m_Param.ActiveRowCount
        nNT = m_Param.ActiveColumnCount

        'Calcul des distances des muliplicatives
        For i = 0 To nP - 1
            For iY = 0 To nNT - 1
                ' A row total counts only active columns, so supplementary columns never change
                ' row masses.
                pdIPoid(i) = pdIPoid(i) + CDbl(m_DataMatrix.GetValue(i, iY))
            Next iY
            ' Grand total of the active block, stored later as dTable.
            dTraceTable = dTraceTable + pdIPoid(i)
            For iY = 0 To nNT - 1
                For j = 0 To iY
                    ' Only the lower triangle, j up to iY, is accumulated. Example for table
                    ' [[10,20],[30,40]]: S(0,0) = 10×10/30 + 30×30/70, which is about 16.19, and
                    ' S(1,0) = 10×20/30 + 30×40/70, about 23.81.
                    pdVector(iY, j) = pdVector(iY, j) + CDbl(m_DataMatrix.GetValue(i, iY)) * CDbl(m_DataMatrix.GetValue(i, j)) / pdIPoid(i)
                Next j
            Next iY

            For iY = 0 To nNbGene - 1
                ' Column totals cover all columns, supplementary ones included, but only active
                ' rows.
                pdJPoid(iY) = pdJPoid(iY) + CDbl(m_DataMatrix.GetValue(i, iY))
            Next
        Next

        'calcul de la distance des individu
        For i = nP To nNbObs - 1
            For iY = 0 To nNT - 1
                pdIPoid(i) = pdIPoid(i) + CDbl(m_DataMatrix.GetValue(i, iY))
            Next
        Next i

        'Calcul de la distance des variables
        For iY = 0 To nNT - 1
            For j = 0 To iY
                ' Scales by sqrt(column total times column total) and mirrors into the upper
                ' triangle. Continuing the example, S(0,0) = 16.19/40, about 0.405, and S(1,0) =
                ' 23.81/sqrt(2400), about 0.486.
                pdVector(iY, j) = pdVector(iY, j) / Math.Sqrt(pdJPoid(iY) * pdJPoid(j))
                pdVector(j, iY) = pdVector(iY, j)
            Next j
        Next iY
        'Defini la table comme le nb de sujet
        m_Param.dTable = dTraceTable

        ' Diagonalises the nNT by nNT active block with tolerance 1.0E-07.
        Jacobi(pdVector, pdVal, nNT, 1.0E-07)
        sinst.Dispose()
    End Function

    ''' <summary>
    ''' Writes the row and column tables. For each point it gives its quality, mass and share of
    ''' inertia, then per axis its coordinate, squared cosine (COR) and contribution (CTR), all as
    ''' integers in thousandths.
    ''' </summary>
    Private Function AFCPrintFactor(ByRef dIFactor(,) As Double _
                                    , ByRef dJFactor(,) As Double _
                                    , ByRef dVal() As Double _
                                    , ByRef dIPoid() As Double _
                                    , ByRef dJPoid() As Double) As Boolean
        Dim i, j, iY, nSwitch, iPrint As Integer
        Dim dPrint(3) As Integer
        Dim sTemp, sHeader(2) As String
        Dim nAxis, nNBGENE, nNBOBS, nNT, nP, nPSUP, nVar, nVarSUP, nPrec As Integer
        Dim dTableEffectif, dCtrAxis, dInertieEnCour, dTotalInertie, dCumulInertie As Double
        Dim dCosAxis(), dCtr(), dTotalCtr() As Double
        Dim sLine As String = "—————*————————*—————————————*"
        Dim sHeader1 As String = VstResources.mainres.GetString("str106")

        nAxis = m_Param.FactorCount
        nNBOBS = m_Param.RowCount
        nNBGENE = m_Param.ColumnCount
        nPSUP = m_Param.SupplementaryRowCount
        nVarSUP = m_Param.SupplementaryColumnCount
        nP = m_Param.ActiveRowCount
        nNT = m_Param.ActiveColumnCount
        dTableEffectif = m_Param.dTable
        nPrec = m_Param.HeaderPaddingValue

        nVar = nAxis + 1
        ReDim dCosAxis(nVar), dCtr(nVar), dTotalCtr(nVar)
        ' Adds one rule segment and one header group per axis to the line and header shared by all
        ' four tables.
        For i = 1 To nAxis
            sLine = sLine & "——————————————*"
            sHeader1 = sHeader1 & i.ToString.PadLeft(5) & "#F COR CTR|"
        Next
        sLine = sLine & vbNewLine
        sHeader1 = sHeader1 & vbNewLine

        For iY = 0 To nP - 1
            For j = 0 To nNT - 1
                ' Total inertia is the sum over the active block of (observed minus expected)²
                ' divided by (row total × column total), with expected equal to row total × column
                ' total / N. This is the denominator of each inertia share.
                dTotalInertie = dTotalInertie + 1.0 / dJPoid(j) / dIPoid(iY) * (CDbl(m_DataMatrix.GetValue(iY, j)) - dJPoid(j) * dIPoid(iY) / dTableEffectif) _
                                 * (CDbl(m_DataMatrix.GetValue(iY, j)) - dJPoid(j) * dIPoid(iY) / dTableEffectif)
            Next
        Next

        ' Index bounds: dPrint(1) to dPrint(2) is the active range and dPrint(2) to dPrint(3) is
        ' the supplementary range, chosen by nSwitch 1 or 2.
        dPrint(1) = 0
        dPrint(2) = nP
        dPrint(3) = nNBOBS
        sHeader(1) = VstResources.mainres.GetString("str112") & sHeader1
        sHeader(2) = VstResources.mainres.GetString("str113") & sHeader1
        For nSwitch = 1 To 2
            ' nSwitch 1 matches the Active bit of IPrint and nSwitch 2 matches the Supplementary
            ' bit, so All prints both blocks.
            If (nSwitch And m_Param.IPrint) Then
                iPrint = 0
                ' Skips an empty block, for example the supplementary block when there are no
                ' supplementary rows.
                If dPrint(nSwitch) <> dPrint(nSwitch + 1) Then  '===> Si pas de pts Pal ni Supp
                    sTemp = sTemp & Chr(12) & vbNewLine & sLine & sHeader(nSwitch) & sLine
                    For iY = dPrint(nSwitch) To dPrint(nSwitch + 1) - 1
                        dCtrAxis = 0.0
                        iPrint = iPrint + 1
                        For j = 0 To nNT - 1
                            ' Squared chi-square distance from the row profile to the mean
                            ' profile, taken over active columns only.
                            dCtrAxis = dCtrAxis + (CDbl(m_DataMatrix.GetValue(iY, j)) / dIPoid(iY) - dJPoid(j) / dTableEffectif) _
                                                  * (CDbl(m_DataMatrix.GetValue(iY, j)) / dIPoid(iY) - dJPoid(j) / dTableEffectif) _
                                                  * dTableEffectif / dJPoid(j)
                        Next
                        ' The point's own inertia is its squared distance times its mass, row
                        ' total divided by N.
                        dInertieEnCour = dCtrAxis * dIPoid(iY) / dTableEffectif
                        dCosAxis(0) = 0.0
                        ' Quality equals the sum of the squared cosines over the printed axes.
                        For j = 1 To nVar - 1
                            dCosAxis(0) = dCosAxis(0) + (dIFactor(iY, j) * dIFactor(iY, j) / dCtrAxis)
                        Next j
                        For j = 0 To nAxis - 1
                            dCosAxis(j + 1) = (dIFactor(iY, j + 1) * dIFactor(iY, j + 1)) / dCtrAxis
                            ' Example: a mass of 0.3, a coordinate of 0.2 and an eigenvalue of
                            ' 0.05 give 0.3 × 0.04 / 0.05 = 0.24, printed as 240.
                            dCtr(j + 1) = (dIPoid(iY) / dTableEffectif * dIFactor(iY, j + 1) * dIFactor(iY, j + 1)) / dVal(j + 1)
                            dTotalCtr(j + 1) = dTotalCtr(j + 1) + dCtr(j + 1)
                        Next
                        ' Columns: index, label, quality, mass and inertia share in thousandths,
                        ' then per axis the coordinate, COR and CTR.
                        sTemp = sTemp & iY.ToString.PadLeft(6) & "|" & m_RowHeader.Rows(iY).Label.PadLeft(5) & "|" & CInt(1000 * dCosAxis(0)).ToString.PadLeft(5) _
                                & CInt(1000 * dIPoid(iY) / dTableEffectif).ToString.PadLeft(6) & CInt(1000 * dInertieEnCour / dTotalInertie).ToString.PadLeft(5) & "|"
                        For j = 0 To nAxis - 1
                            sTemp = sTemp & CInt(1000 * dIFactor(iY, j + 1)).ToString.PadLeft(7) _
                                    & CInt(1000 * dCosAxis(j + 1)).ToString.PadLeft(5) _
                                    & CInt(1000 * dCtr(j + 1)).ToString.PadLeft(5) & "|"
                        Next
                        sTemp = sTemp & vbNewLine
                        dCumulInertie = dCumulInertie + dInertieEnCour
                        ' After every 50 printed points a form feed and a repeated header start a
                        ' new page, unless that point was the last in the block.
                        If (iPrint = 50 And iY <> dPrint(nSwitch + 1) - 1) Then '==> Cauze Page Pour les Gent pt non Pt Sup
                            sTemp = sTemp & Chr(12) & vbNewLine
                            sTemp = sTemp & sLine & sHeader(nSwitch) & sLine
                            iPrint = 0
                            VSTOutput.WriteLine(sTemp)
                            sTemp = ""
                        End If
                    Next iY
                    'print du totaux de ctr par axe
                    sTemp = sTemp & sLine & "     |        |" & CInt(dTableEffectif).ToString.PadLeft(nPrec) & CInt(1000 * dCumulInertie / dTotalInertie).ToString.PadLeft(6) & "|"
                    ' The totals line just built shows N and the block's cumulative inertia. The
                    ' inertia sum and the per-axis CTR totals are reset so the next block starts
                    ' from zero.
                    dCumulInertie = 0.0
                    For j = 0 To nAxis - 1
                        sTemp = sTemp & CInt(1000 * dTotalCtr(j + 1)).ToString.PadLeft(15) & "|"
                        dTotalCtr(j + 1) = 0.0
                    Next j
                    sTemp = sTemp & vbNewLine & sLine
                    VSTOutput.WriteLine(sTemp)
                    sTemp = ""
                End If
            End If
        Next nSwitch
        VSTOutput.WriteLine(sTemp)
        sTemp = ""
        ' Same layout for columns: active columns from 0 to nNT, and supplementary columns from
        ' nNT to ColumnCount, selected through JPrint.
        dPrint(1) = 0 : dPrint(2) = nNT : dPrint(3) = nNBGENE
        sHeader(1) = VstResources.mainres.GetString("str114") & sHeader1 : sHeader(2) = VstResources.mainres.GetString("str115") & sHeader1
        For nSwitch = 1 To 2
            If (nSwitch And m_Param.JPrint) Then
                iPrint = 0
                If (dPrint(nSwitch) <> dPrint(nSwitch + 1)) Then '====> Si pas de pts Pal ni Supp
                    sTemp = sTemp & Chr(12) & vbNewLine & sLine & sHeader(nSwitch) & sLine
                    For j = dPrint(nSwitch) To dPrint(nSwitch + 1) - 1
                        dCtrAxis = 0.0
                        iPrint = iPrint + 1
                        ' Column distance and inertia use active rows only, the mirror of the row
                        ' computation.
                        For iY = 0 To nP - 1
                            dCtrAxis = dCtrAxis + (CDbl(m_DataMatrix.GetValue(iY, j)) / dJPoid(j) - dIPoid(iY) / dTableEffectif) _
                                                  * (CDbl(m_DataMatrix.GetValue(iY, j)) / dJPoid(j) - dIPoid(iY) / dTableEffectif) _
                                                  * dTableEffectif / dIPoid(iY)
                        Next iY
                        dInertieEnCour = dCtrAxis * dJPoid(j) / dTableEffectif
                        dCosAxis(0) = 0.0
                        For i = 1 To nVar - 1
                            dCosAxis(0) = dCosAxis(0) + (dJFactor(j, i) * dJFactor(j, i) / dCtrAxis)
                        Next i
                        For i = 0 To nAxis - 1
                            dCosAxis(i + 1) = (dJFactor(j, i + 1) * dJFactor(j, i + 1)) / dCtrAxis
                            dCtr(i + 1) = dJPoid(j) / dTableEffectif * dJFactor(j, i + 1) * dJFactor(j, i + 1) / dVal(i + 1)
                            dTotalCtr(i + 1) = dTotalCtr(i + 1) + dCtr(i + 1)
                        Next i
                        sTemp = sTemp & j.ToString.PadLeft(6) & "|" & m_ColumnHeader.Columns(j).Label.PadLeft(5) & "|" & CInt(1000 * dCosAxis(0)).ToString.PadLeft(5) _
                                & CInt(1000 * dJPoid(j) / dTableEffectif).ToString.PadLeft(6) & CInt(1000 * dInertieEnCour / dTotalInertie).ToString.PadLeft(5) & "|"
                        For i = 0 To nAxis - 1
                            sTemp = sTemp & CInt(1000 * dJFactor(j, i + 1)).ToString.PadLeft(7) _
                                    & CInt(1000 * dCosAxis(i + 1)).ToString.PadLeft(5) _
                                    & CInt(1000 * dCtr(i + 1)).ToString.PadLeft(5) & "|"
                        Next i
                        sTemp = sTemp & vbNewLine
                        dCumulInertie = dCumulInertie + dInertieEnCour
                        If (iPrint = 50 And j <> dPrint(nSwitch + 1) - 1) Then
                            sTemp = sTemp & Chr(12) & vbNewLine
                            sTemp = sTemp & sLine & sHeader(nSwitch) & sLine
                            iPrint = 0
                            VSTOutput.WriteLine(sTemp)
                            sTemp = ""
                        End If
                    Next j
                    sTemp = sTemp & sLine & "     |        |" & CInt(dTableEffectif).ToString.PadLeft(nPrec) & CInt(1000 * dCumulInertie / dTotalInertie).ToString.PadLeft(6) & "|"
                    dCumulInertie = 0.0
                    For i = 0 To nAxis - 1
                        sTemp = sTemp & CInt(1000 * dTotalCtr(i + 1)).ToString.PadLeft(15) & "|"
                        dTotalCtr(i + 1) = 0.0
                    Next i
                    sTemp = sTemp & vbNewLine & sLine
                    VSTOutput.WriteLine(sTemp)
                    sTemp = ""
                End If
            End If
        Next nSwitch
        VSTOutput.WriteLine(sTemp)
        sTemp = ""
        ' Erase releases the three per-axis work arrays.
        Erase dCosAxis, dCtr, dTotalCtr
    End Function

    ''' <summary>
    ''' Writes the eigenvector table when Vect is set, then the eigenvalue table with percentage,
    ''' cumulative percentage and a star bar. Output goes through VSTOutput, so the writer must
    ''' already be open.
    ''' </summary>
    Public Function AFCPrintValue(ByRef dVector(,) As Double, ByRef pdVal() As Double, ByVal pdTrace As Double _
                                  , Optional ByRef vCOOR(,) As Double = Nothing) As Boolean
        Dim iPrint, nbPrint As Integer
        ' Page length in printed rows; a form feed (Chr 12) separates pages.
        Dim nRow As Integer = 50 'Sauter a la page toute les x rangee
        Dim nRowReset As Integer
        Dim nRowDim As Integer = 12 'Number of Cell per row
        Dim iAxis, nAxis, i, nP, nPrec As Integer
        Dim dTemp, dTemp2 As Double
        Dim sPrint, sTempBuffer As String

        nAxis = m_Param.FactorCount
        ' Here nP is the active column count, which is the size of the diagonalised matrix.
        nP = m_Param.ActiveColumnCount
        nPrec = m_Param.HeaderPaddingValue
        nRowReset = 0

        sPrint = ""
        ' Print Name and Number of Each Variable for Vectors
        For i = 1 To nAxis ' Header
            ' Builds one 16-character rule segment per axis for the eigenvector table borders.
            sTempBuffer = sTempBuffer & "————————————————*"
        Next i
        VSTOutput.WriteLine(sPrint)
        sPrint = ""
        nRowReset = 0
        If (m_Param.Vect) Then
            sPrint = sPrint & vbNewLine & Chr(12) & vbNewLine
            sPrint = sPrint & VstResources.mainres.GetString("str108") & vbNewLine
            sPrint = sPrint & New String("—"c, nPrec) & "-*" & sTempBuffer & vbNewLine
            sPrint = sPrint & "Variable".PadLeft(nPrec) & " |"
            For iAxis = 1 To nAxis
                sPrint = sPrint & VstResources.mainres.GetString("str109") & iAxis.ToString.PadRight(2) & "|" 'Output value
            Next iAxis
            sPrint = sPrint & vbNewLine
            sPrint = sPrint & New String("—"c, nPrec) & "-*" & sTempBuffer & vbNewLine
            For i = 0 To nP - 1
                sPrint = sPrint & m_ColumnHeader.Columns(i).Label.ToString.Trim.PadLeft(nPrec) & "  |" ' Output value
                For iAxis = 0 To nAxis - 1
                    ' Eigenvector components for axes 1 to FactorCount, printed with nine
                    ' decimals; axis 0 is skipped as elsewhere.
                    sPrint = sPrint & Format(dVector(i, iAxis + 1), "0.000000000;-0.000000000").PadLeft(15) & " |"
                Next iAxis
                sPrint = sPrint & vbNewLine
                nRowReset = nRowReset + 1
                ' After 50 variables the column header and rule are repeated and the buffer is
                ' flushed.
                If (nRowReset = nRow) Then
                    sPrint = sPrint & Chr(12)
                    sPrint = sPrint & "Variable".PadLeft(nPrec) & " |"
                    For iAxis = 0 To nAxis - 1
                        sPrint = sPrint & VstResources.mainres.GetString("str109") & (iAxis + 1).ToString.PadRight(2) & "|" ' Output value
                    Next iAxis
                    sPrint = sPrint & vbNewLine
                    sPrint = sPrint & New String("—"c, nPrec) & "-*" & sTempBuffer & vbNewLine
                    nRowReset = 0
                    VSTOutput.WriteLine(sPrint)
                    sPrint = ""
                End If
            Next i
        End If

        VSTOutput.WriteLine(sPrint)
        sPrint = ""
        nRowReset = 0

        ' TRACE Print value
        sPrint = sPrint & vbNewLine & Chr(12) & vbNewLine
        sPrint = sPrint & "Val(1) = " & Format(pdVal(1), "0.00000000") & vbNewLine
        sPrint = sPrint & "———————*————————————*——————————*—————————*" & New String("—"c, 87) & vbNewLine
        sPrint = sPrint & VstResources.mainres.GetString("str110") & vbNewLine
        sPrint = sPrint & "———————*————————————*——————————*—————————*" & New String("—"c, 87) & vbNewLine

        ' Eigenvalues 1 to nP minus 1 are listed, the same range that Compute summed into pdTrace.
        For i = 1 To nP - 1
            ' Example: an eigenvalue of 0.05 against a trace of 0.2 gives 25%. The bar is then
            ' CInt(25 × 85 / 100) = 21 stars, so 85 stars stand for 100%.
            dTemp = pdVal(i) * 100.0 / pdTrace
            dTemp2 = dTemp2 + dTemp
            nbPrint = CInt(dTemp * 85 / 100)
            sPrint = sPrint & i.ToString.PadLeft(6) & " | " & Format(pdVal(i), "0.00000000 ") & "|  " & Format(dTemp, "##0.000").PadLeft(7) & " | " & Format(dTemp2, "##0.000").PadLeft(7) & " |"
            iPrint = 0
            For iAxis = 1 To nbPrint
                sPrint = sPrint & "*"
                iPrint = iPrint + 1
                ' A bar separator is inserted after every 16 stars.
                If (iPrint = 16) Then
                    sPrint = sPrint & "|"
                    iPrint = 0
                End If
            Next
            sPrint = sPrint & vbNewLine
            nRowReset = nRowReset + 1
            ' Starts a new page once 50 eigenvalue lines have been written.
            If (nRowReset = nRow) Then
                sPrint = sPrint & Chr(12) & vbNewLine
                VSTOutput.WriteLine(sPrint)
                sPrint = ""
            End If
        Next i

        VSTOutput.WriteLine(sPrint)
        sPrint = ""
    End Function

    Public Sub Dispose()
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub

End Class
