' Runs a principal component analysis on a 1-based data matrix and writes a text report, returning
' plotting coordinates to the caller. The matrix holds active rows before supplementary rows, and
' active columns before supplementary columns. Compute opens the report writer kept in the shared
' STAT.VSTOutput and stores the active counts in the caller's Param. It then calls ACPCal to
' transform the data and diagonalise the cross-product matrix, ACPFactor to project cases and
' variables onto the factors, and ACPPrintFactor to write the quality, squared-cosine and
' contribution tables. All three helpers read the same Param and the dXIJ matrix that ACPCal
' fills, so the counts must be set and ACPCal must run first. Any error is caught, left in
' RoutineException, and Compute returns False.
Option Explicit On 

Imports System.IO

Public Class PrincipalComponentAnalysis
#Region "Type and Constant Definitions"

    'The following Enum is used to select the type of points that are calculated
    Public Enum SelectPoint
        Null = 0
        Active = 1
        Supplementary = 2
        ''' <summary>
        ''' All is 3, with both bits set, so the And tests in Compute and ACPPrintFactor accept both
        ''' active and supplementary points; Null passes neither test.
        ''' </summary>
        All = Active Or Supplementary
    End Enum

    'The following Type is used to store the analysis parameters
    Public Structure Param

        Public RowCount As Integer                  'Number of cases' points
        ''' <summary>
        ''' Compute fills this as RowCount minus SupplementaryRowCount. The helpers treat the first
        ''' ActiveRowCount rows as active, so data rows must be ordered active first.
        ''' </summary>
        Public ActiveRowCount As Integer            'Numbers of cases' points which are calculated
        Public SupplementaryRowCount As Integer     'Numbers of cases' points which are only additional points and not calculated
        Public ColumnCount As Integer               'Numbers of variables' points
        Public ActiveColumnCount As Integer         'Numbers of variables' points which are calculated
        Public SupplementaryColumnCount As Integer  'Numbers of variables' points which are only additional points and not calculated
        ''' <summary>
        ''' Must not exceed the active column count, because ACPFactor reads eigenvector columns and
        ''' eigenvalues 1 to FactorCount from arrays sized to the active columns.
        ''' </summary>
        Public FactorCount As Integer               'Number of factors for output
        Public NDIM As Integer                      'The sum of the numbers of cases and variables

        Public Vect As Boolean          'Output the Eigenvetores and the Percentage explained
        Public Coor As Boolean          'Output the Coratios and the Variance-covariance Matix
        ''' <summary>
        ''' ACPCal picks one of four transforms from Cent and Norm. Both set gives the correlation
        ''' matrix, Cent alone the covariance matrix, and neither the raw cross-products.
        ''' </summary>
        Public Cent As Boolean          'Center the matrix against the column means
        Public Norm As Boolean          'Standarlize the matrix against the column variance

        ''' <summary>
        ''' ACPPrintFactor reads this and JPrint as bit flags: bit 1 prints the active block and bit
        ''' 2 the supplementary block.
        ''' </summary>
        Public IPrint As SelectPoint            'Output the rows' factor
        Public JPrint As SelectPoint            'Output the column' factor
        ''' <summary>
        ''' Compute tests the same two bits here and in JPlot to decide which points are copied into
        ''' vFac.
        ''' </summary>
        Public RowPlotSelection As SelectPoint  'Output the rows' coordinates
        Public JPlot As SelectPoint             'Output the columns' coordinates

        Public RowIden() As String      'The rows' Labels
        Public ColIden() As String      'The columns' Labels
    End Structure

#End Region

    ''' <summary>
    ''' Set only when Compute catches an error. It is not cleared on success, so it can still hold
    ''' an exception from an earlier call.
    ''' </summary>
    Public RoutineException As Exception

    ''' <summary>
    ''' Reads dData 1-based and updates vParam in place with the derived counts. vFac is
    ''' re-dimensioned and filled with labels and factor coordinates. Returns True only after the
    ''' whole report has been written and closed.
    ''' </summary>
    Public Function Compute( _
        ByRef dData(,) As Double, _
        ByRef vParam As Param, _
        ByVal sFile As String, _
        ByRef vFac(,) As Object _
        ) As Boolean

        ' After ACPCal returns, this no longer holds the cross-product matrix but the
        ' eigenvectors, one per column, in the order of dVal.
        Dim dCJJ(,) As Double   'Used to calculate the Eigenvetors and Eigenvalues

        Dim dVal() As Double    'Eigenvalues, used to calculate the percentage of varaition explained
        ' Its rows cover all cases and its columns all variables, unlike dCJJ, which covers only
        ' the active variables.
        Dim dXIJ(,) As Double   'Used to calculate the coordinates that will be saved in (dVect, dVal)
        Dim dCOOR(,) As Double  'Variance-covariance matrix
        Dim dRIJ(,) As Double   'Factors of rows (I) compared to initial variables (J)
        Dim dCIJ(,) As Double   'Factors of columns (J) compared to initial variables (J)

        Dim i, j, Comp As Integer
        Dim iNI, iNIS As Integer
        Dim iNJP, iNJS As Integer
        Dim iNF As Integer
        Dim s1 As String
        Dim Temp As Integer
        Dim dTotal As Double
        Dim oStat As _STAT

        Try

            'Open the file
            STAT.VSTOutput = New StreamWriter(sFile)
            oStat = New _STAT

            'Assign the Parameters
            iNJS = vParam.ColumnCount - vParam.SupplementaryColumnCount
            ' Note the local names: iNIS and iNJS are the active counts, while iNJP is the total
            ' column count, which is not what NJP means inside ACPCal and ACPFactor.
            iNIS = vParam.RowCount - vParam.SupplementaryRowCount
            Temp = vParam.RowCount + vParam.ColumnCount
            iNJP = vParam.ColumnCount
            iNI = vParam.RowCount
            iNF = vParam.FactorCount

            ' These writes must come before ACPCal, which reads ActiveRowCount and
            ' ActiveColumnCount from the same ByRef structure.
            vParam.ActiveRowCount = iNIS
            vParam.ActiveColumnCount = iNJS
            vParam.NDIM = Temp

            'Dimension the variables of arrays
            ReDim dCJJ(iNJS, iNJS)
            ' Index 0 is never used; all arrays in this class are 1-based.
            ReDim dVal(iNJS)
            ReDim dXIJ(iNI, iNJP)
            ReDim dCOOR(iNJS, iNJS)
            ReDim dRIJ(iNI, iNF)
            ReDim dCIJ(iNJP, iNF)

            'Calculate the analysis
            If ACPCal(dData, dCJJ, dXIJ, dCOOR, dVal, vParam) = False Then Exit Function

            'Calculate the total of the eigenvalues
            For j = 1 To iNJS
                ' The eigenvalues sum to the trace of the diagonalised matrix. With Cent and Norm
                ' both set each diagonal entry is 1, so four active variables give a total of
                ' about 4.
                dTotal += dVal(j)
            Next

            'Output the parameters
            s1 = "      NI      NJ      NF     NIS     NJS    Vect    Coor    Norm    Cent  IPrint  JPrint   IPlot   JPlot" & vbNewLine


            ' Each value is right-aligned in 8 characters, matching the width of
            ' each header field.
            s1 = s1 & String.Format("{0,8}", vParam.RowCount)
            s1 = s1 & String.Format("{0,8}", vParam.ColumnCount)
            s1 = s1 & String.Format("{0,8}", vParam.FactorCount)
            s1 = s1 & String.Format("{0,8}", vParam.SupplementaryRowCount)
            s1 = s1 & String.Format("{0,8}", vParam.SupplementaryColumnCount)
            ' Negating a Boolean prints 1 for True and 0 for False, because True converts to -1.
            s1 = s1 & String.Format("{0,8}", -vParam.Vect)
            s1 = s1 & String.Format("{0,8}", -vParam.Coor)
            s1 = s1 & String.Format("{0,8}", -vParam.Norm)
            s1 = s1 & String.Format("{0,8}", -vParam.Cent)

            ' The SelectPoint values print as 0 to 3.
            s1 = s1 & String.Format("{0,8}", Math.Abs(CShort(vParam.IPrint)))
            s1 = s1 & String.Format("{0,8}", Math.Abs(CShort(vParam.JPrint)))
            s1 = s1 & String.Format("{0,8}", Math.Abs(CShort(vParam.RowPlotSelection)))
            s1 = s1 & String.Format("{0,8}", Math.Abs(CShort(vParam.JPlot))) & vbNewLine & vbNewLine

            'Initialize the counter
            i = 0

            'Output the variable labels
            For j = 1 To iNJP
                ' i counts the labels on the current line so that a line break follows every tenth
                ' one. Each label takes 9 characters plus its number in parentheses.
                i += 1
                s1 = s1 & String.Format("{0,9}", Trim(vParam.ColIden(j))) & "(" & String.Format("{0,3}", j) & ")"

                If i = 10 Then
                    s1 = s1 & vbNewLine
                    i = 0
                End If
            Next

            STAT.VSTOutput.WriteLine(s1)

            'Reset the string variable
            s1 = ""

            'Print the eigenvalues and the matrices
            With oStat
                .SetACPParam(vParam)
                ' dCJJ now holds the eigenvectors, while dCOOR keeps the correlation or covariance
                ' matrix as it was before diagonalisation.
                .VST_PrintValue(dCJJ, dVal, dTotal, dCOOR)
            End With

            'Calculate the factors of rows compared to the variables
            Call ACPFactor(dXIJ, dRIJ, dCIJ, dCJJ, dVal, vParam)

            'Print the factors
            Call ACPPrintFactor(dXIJ, dRIJ, dCIJ, dVal, vParam)

            'Reset the counter
            i = 0

            'Count the total of cases' points that will be put into the chart
            If (vParam.RowPlotSelection And SelectPoint.Active) <> 0 Then i += iNIS
            If (vParam.RowPlotSelection And SelectPoint.Supplementary) <> 0 Then i += iNI - iNIS
            If (vParam.JPlot And SelectPoint.Active) <> 0 Then i += iNJS
            If (vParam.JPlot And SelectPoint.Supplementary) <> 0 Then i += iNJP - iNJS

            ' The four tests above count exactly the rows the fill loops below write, plus header
            ' row 0. For example, 10 cases with 2 supplementary, 5 variables with 1 supplementary,
            ' RowPlotSelection All and JPlot Active give 8 + 2 + 4 = 14 rows.
            ReDim vFac(i, iNF)

            'Get the labels to output each variables'
            For j = 1 To iNF
                ' Row 0 carries the headers F1 to Fn, and cell (0, 0) is left unset.
                vFac(0, j) = "F" & j   'For output each factor
            Next

            'Initial the counter
            i = 0

            'Output the cases' factor labels
            If (vParam.RowPlotSelection And SelectPoint.Active) <> 0 Then
                ' Blocks are appended in a fixed order: active cases, supplementary cases, active
                ' variables, supplementary variables. i keeps running across all four blocks.
                For j = 1 To iNIS
                    i += 1
                    vFac(i, 0) = vParam.RowIden(j)

                    For Comp = 1 To iNF
                        vFac(i, Comp) = dRIJ(j, Comp)
                    Next
                Next
            End If

            'Output the cases' supplementory points
            If (vParam.RowPlotSelection And SelectPoint.Supplementary) <> 0 Then
                ' Supplementary cases follow the active ones in dData, so they occupy indices iNIS
                ' + 1 to iNI.
                For j = iNIS + 1 To iNI
                    i += 1
                    vFac(i, 0) = vParam.RowIden(j)

                    For Comp = 1 To iNF
                        vFac(i, Comp) = dRIJ(j, Comp)
                    Next
                Next
            End If

            'Output the variables' factor labels
            If (vParam.JPlot And SelectPoint.Active) <> 0 Then
                For j = 1 To iNJS
                    i += 1
                    vFac(i, 0) = vParam.ColIden(j)

                    For Comp = 1 To iNF
                        vFac(i, Comp) = dCIJ(j, Comp)
                    Next
                Next
            End If

            'Output the variable' supplementory points
            If (vParam.JPlot And SelectPoint.Supplementary) <> 0 Then
                ' dCIJ rows beyond iNJS were filled by ACPFactor, which projects supplementary
                ' variables through the active cases.
                For j = iNJS + 1 To iNJP
                    i += 1

                    vFac(i, 0) = vParam.ColIden(j)

                    For Comp = 1 To iNF
                        vFac(i, Comp) = dCIJ(j, Comp)
                    Next
                Next
            End If

            STAT.VSTOutput.WriteLine(vbNewLine)

            '-----------------------------------------------------------------------------
            'Close the output file
            STAT.VSTOutput.Close()

            ' Reached only when every step has succeeded; otherwise the function's default value
            ' of False is returned.
            Compute = True

        Catch excep As Exception
            RoutineException = excep

        Finally

            ' Finally also runs after the Exit Function that follows ACPCal, so the _STAT instance
            ' is disposed on every path where it was created.
            If Not oStat Is Nothing Then oStat.Dispose()

            dCJJ = Nothing
            dVal = Nothing
            dXIJ = Nothing
            dCOOR = Nothing

            dRIJ = Nothing
            dCIJ = Nothing
        End Try

    End Function

    ''' <summary>
    ''' The raw data arrive as dRIJ. NIS is the active row count and NJP the active column count;
    ''' only active rows feed the means, the deviations and dCJJ. After the transform, dCJJ is
    ''' copied to dCOOR and then replaced by its eigenvectors, with the eigenvalues in dVal.
    ''' </summary>
    Private Function ACPCal( _
            ByRef dRIJ(,) As Double, _
            ByRef dCJJ(,) As Double, _
            ByRef dXIJ(,) As Double, _
            ByRef dCOOR(,) As Double, _
            ByRef dVal() As Double, _
            ByRef Param As Param _
            ) As Boolean

        '------------------------------------
        Dim i, j, r As Integer
        Dim NJ, NI, NIS, NJP As Integer
        Dim dTM() As Double         'Means
        Dim dBZ() As Double         'Standard divisions
        Dim dS, dSS As Double

        Dim STAT As New _STAT

        NJ = Param.ColumnCount
        NI = Param.RowCount
        NIS = Param.ActiveRowCount
        NJP = Param.ActiveColumnCount

        '------------------------------------

        ReDim dTM(NJ)
        ReDim dBZ(NJ)

        ' Means and deviations divide by NIS. Dividing each centred value by the deviation times
        ' the root of NIS makes each column's squares sum to 1, so dCJJ becomes the correlation
        ' matrix. For a column 2, 4, 6: the mean is 4, the deviation is sqrt(56/3 - 16) = 1.633,
        ' and 6 maps to 2 / (1.633 * 1.732) = 0.707.
        If Param.Cent = True And Param.Norm = True Then
            For j = 1 To NJ
                dS = 0
                dSS = 0

                For i = 1 To NIS
                    dS = dS + dRIJ(i, j)
                    dSS = dSS + dRIJ(i, j) * dRIJ(i, j)
                Next
                dS = dS / NIS
                dTM(j) = dS
                ' A column that is constant over the active rows gets a deviation of 0. The Double
                ' division below then yields infinity or NaN rather than raising an exception.
                dBZ(j) = Math.Sqrt(dSS / NIS - dS * dS)
            Next

            For i = 1 To NIS

                For j = 1 To NJP
                    dXIJ(i, j) = (dRIJ(i, j) - dTM(j)) / (dBZ(j) * Math.Sqrt(NIS))

                    ' Only the lower triangle up to the diagonal is summed, and each new sum is
                    ' mirrored at once, so dCJJ stays symmetric.
                    For r = 1 To j
                        dCJJ(j, r) = dCJJ(j, r) + dXIJ(i, j) * dXIJ(i, r)
                        dCJJ(r, j) = dCJJ(j, r)
                    Next
                Next

                ' Supplementary columns are transformed for active rows only, using their own
                ' means and deviations; they never enter dCJJ.
                For j = NJP + 1 To NJ
                    dXIJ(i, j) = (dRIJ(i, j) - dTM(j)) / (dBZ(j) * Math.Sqrt(NIS))
                Next
            Next

            ' The copy is taken before Jacobi overwrites dCJJ, so dCOOR keeps the matrix that was
            ' diagonalised.
            dCOOR = dCJJ.Clone

            ' Supplementary rows use the active rows' statistics and only the active columns, so
            ' their supplementary-column cells stay 0.
            For i = NIS + 1 To NI
                For j = 1 To NJP
                    dXIJ(i, j) = (dRIJ(i, j) - dTM(j)) / (dBZ(j) * Math.Sqrt(NIS))
                Next
            Next

        ElseIf Param.Cent = False And Param.Norm = True Then
            ' Without centring, values are only divided by the deviation times the root of NIS,
            ' though the deviation is still measured around the mean.
            For j = 1 To NJ
                dS = 0
                dSS = 0

                For i = 1 To NIS
                    dS = dS + dRIJ(i, j)
                    dSS = dSS + dRIJ(i, j) * dRIJ(i, j)
                Next
                dS = dS / NIS
                dTM(j) = dS
                dBZ(j) = Math.Sqrt(dSS / NIS - dS * dS)
            Next

            For i = 1 To NIS

                For j = 1 To NJP
                    dXIJ(i, j) = dRIJ(i, j) / (dBZ(j) * Math.Sqrt(NIS))

                    For r = 1 To j
                        dCJJ(j, r) = dCJJ(j, r) + dXIJ(i, j) * dXIJ(i, r)

                        dCJJ(r, j) = dCJJ(j, r)
                    Next
                Next

                For j = NJP + 1 To NJ
                    dXIJ(i, j) = dRIJ(i, j) / (dBZ(j) * Math.Sqrt(NIS))
                Next
            Next

            dCOOR = dCJJ.Clone

            For i = NIS + 1 To NI
                For j = 1 To NJP
                    dXIJ(i, j) = dRIJ(i, j) / (dBZ(j) * Math.Sqrt(NIS))
                Next
            Next

        ElseIf Param.Cent = True And Param.Norm = False Then
            ' Centring without scaling divides only by the root of NIS, so dCJJ becomes the
            ' covariance matrix with divisor NIS.
            For j = 1 To NJ
                dS = 0
                For i = 1 To NIS
                    dS = dS + dRIJ(i, j)
                Next
                dS = dS / NIS
                dTM(j) = dS
            Next

            For i = 1 To NIS

                For j = 1 To NJP

                    dXIJ(i, j) = (dRIJ(i, j) - dTM(j)) / Math.Sqrt(NIS)

                    For r = 1 To j
                        dCJJ(j, r) = dCJJ(j, r) + dXIJ(i, j) * dXIJ(i, r)

                        dCJJ(r, j) = dCJJ(j, r)
                    Next
                Next

                For j = NJP + 1 To NJ
                    dXIJ(i, j) = (dRIJ(i, j) - dTM(j)) / Math.Sqrt(NIS)
                Next
            Next

            dCOOR = dCJJ.Clone

            For i = NIS + 1 To NI
                For j = 1 To NJP
                    dXIJ(i, j) = (dRIJ(i, j) - dTM(j)) / Math.Sqrt(NIS)
                Next
            Next

        Else
            ' With neither option set, the raw values are copied unchanged, so dCJJ holds plain
            ' cross-products.
            For i = 1 To NIS
                For j = 1 To NJP

                    dXIJ(i, j) = dRIJ(i, j)

                    For r = 1 To j
                        dCJJ(j, r) = dCJJ(j, r) + dXIJ(i, j) * dXIJ(i, r)
                        dCJJ(r, j) = dCJJ(j, r)
                    Next
                Next

                For j = NJP + 1 To NJ
                    dXIJ(i, j) = dRIJ(i, j)
                Next
            Next

            dCOOR = dCJJ.Clone

            For i = NIS + 1 To NI
                For j = 1 To NJP
                    dXIJ(i, j) = dRIJ(i, j)
                Next
            Next
        End If

        ' Only the active NJP rows and columns are passed. Matrix.Jacobi counts from 0 and this
        ' engine from 1, so they go through a copy moved down by one and come back moved up.
        ' ACPFactor then reads dCJJ column by column as the eigenvectors matching dVal.
        Dim dV(NJP - 1, NJP - 1), dE(NJP - 1) As Double
        For i = 1 To NJP : For j = 1 To NJP : dV(i - 1, j - 1) = dCJJ(i, j) : Next : Next
        Call Matrix.Jacobi(dV, dE, NJP, 0.0000001)
        For i = 1 To NJP : dVal(i) = dE(i - 1) : For j = 1 To NJP : dCJJ(i, j) = dV(i - 1, j - 1) : Next : Next

        ' This is the only return statement, so any failure reaches Compute as an exception rather
        ' than as False.
        ACPCal = True

    End Function

    ''' <summary>
    ''' Writes a factor coordinate for every case into dIFactor and for every variable into
    ''' dJFactor. Both arrays must start at zero, because the projections are added into them.
    ''' </summary>
    Private Function ACPFactor(ByRef dXIJ(,) As Double, ByRef dIFactor(,) As Double, ByRef dJFactor(,) As Double, ByRef dVect(,) As Double, ByRef dVal() As Double, ByRef Param As Param) As Boolean

        Dim i, j, k, r, NI, NIP, NJ, NJP, NF As Integer

        NI = Param.RowCount
        NIP = Param.ActiveRowCount
        NJ = Param.ColumnCount
        NJP = Param.ActiveColumnCount
        NF = Param.FactorCount

        '------------------------------------------------------------------
        'Normalize the Eigenvector that being divided by Eigenvalues
        For j = 1 To NJP
            ' An active variable's coordinate is its eigenvector component times the root of the
            ' eigenvalue, which is its correlation with the factor when the data were
            ' standardised. For example, 0.707 with eigenvalue 1.8 gives 0.949.
            For i = 1 To NF
                dJFactor(j, i) = dVect(j, i) * Math.Sqrt(dVal(i))
            Next
        Next

        '------------------------------------------------------------------
        'Calculate the factors for cases
        For i = 1 To NF
            ' Each case, active or supplementary, is projected onto eigenvector i over the active
            ' columns only. This works for supplementary cases because ACPCal filled their
            ' active-column cells.
            For j = 1 To NI
                For k = 1 To NJP
                    'dVal should not be divide here
                    dIFactor(j, i) = dIFactor(j, i) + dVect(k, i) * dXIJ(j, k)
                Next
            Next
        Next

        '------------------------------------------------------------------
        'Calculate the factors for the supplementary variables
        For k = 1 To NF
            For j = NJP + 1 To NJ
                For r = 1 To NIP
                    ' Sums a supplementary variable's values times the active case coordinates,
                    ' then divides by the root of the eigenvalue. For an active variable this
                    ' would reproduce the eigenvector component times the root of the eigenvalue.
                    ' An eigenvalue of 0 yields infinity or NaN.
                    dJFactor(j, k) = dJFactor(j, k) + dXIJ(r, j) * dIFactor(r, k) / Math.Sqrt(dVal(k))
                Next
            Next
        Next

    End Function

    ''' <summary>
    ''' Writes a cases table and then a variables table, each split into active and supplementary
    ''' blocks. Per point it prints the quality over the first NF factors, then the share of
    ''' inertia, then for each factor the coordinate, COR and CTR, all scaled by 1000.
    ''' </summary>
    Private Function ACPPrintFactor(ByRef dXIJ(,) As Double, ByRef dIFactor(,) As Double, ByRef dJFactor(,) As Double, ByRef dVal() As Double, ByRef Param As Param) As Boolean

        '-------- Declaration
        Dim i, j, k, NF, NI, NIS, NIP, NJ, NJS, NJP As Integer
        Dim nIden() As Integer

        Dim dTemp As Double
        Dim SS, SS1, CTR(), COR(), CTRA() As Double
        Dim dTotalSS, dTotalCOR As Double

        Dim PL, LIN As String
        Dim SavSta() As String

        ReDim SavSta(2)
        ReDim nIden(3)
        Dim STR As String = ""

        '-------- Initialize Data
        NF = Param.FactorCount
        NI = Param.RowCount
        NJ = Param.ColumnCount
        NIS = Param.SupplementaryRowCount
        NJS = Param.SupplementaryColumnCount
        NIP = Param.ActiveRowCount
        NJP = Param.ActiveColumnCount

        '-------- Blank Array
        ReDim COR(NF)
        ReDim CTR(NF)
        ReDim CTRA(NF)

        '-------- Initialize Title
        LIN = "—————*————————*—————————————*"
        ' PL gets one header field per factor, and LIN grows by one segment per factor, so the
        ' rule spans every column.
        PL = VstResources.mainres.GetString("str106")

        For i = 1 To NF
            LIN = LIN & "————————————————*"
            PL = PL & String.Format("{0,6}", i) & "#F COR CTR|"
        Next

        LIN = LIN & vbNewLine
        PL = PL & vbNewLine

        For i = 1 To NIP
            For k = 1 To NJP
                dTotalSS = dTotalSS + dXIJ(i, k) * dXIJ(i, k)
            Next
        Next

        ' dTotalSS is the total inertia over active cases and columns. Its division by NI cancels
        ' the one in SS1, so the printed share is a point's sum of squares over this total; 0.2 of
        ' 4 prints as 50.
        dTotalSS = dTotalSS / NI

        ' Block k covers indices nIden(k) + 1 to nIden(k + 1), so k = 1 is the active block and k
        ' = 2 the supplementary block.
        nIden(1) = 0
        nIden(2) = NIP
        nIden(3) = NI

        SavSta(1) = VstResources.mainres.GetString("str112") & PL
        SavSta(2) = VstResources.mainres.GetString("str113") & PL

        k = 1

        Do
            ' k takes the values 1 and 2, matching the Active and Supplementary bits of IPrint.
            If (k And Param.IPrint) <> 0 Then
                'By setting the print option
                Dim m, nLine As Integer
                m = 0
                dTotalCOR = 0
                nLine = 0

                ' An empty block, such as when there are no supplementary cases, is skipped and
                ' gets no heading.
                If nIden(k) <> nIden(k + 1) Then
                    STR = STR & vbFormFeed & vbNewLine & LIN & SavSta(k) & LIN

                    For i = (nIden(k) + 1) To nIden(k + 1)
                        SS = 0
                        nLine = nLine + 1
                        m = m + 1

                        ' SS is the case's squared distance from the origin over the active
                        ' columns, the denominator of its squared cosines.
                        For j = 1 To NJP
                            SS = SS + dXIJ(i, j) * dXIJ(i, j)
                        Next

                        SS1 = SS / NI

                        dTemp = 0

                        For j = 1 To NF
                            ' dTemp sums the squared cosines over the printed factors to give the
                            ' quality of representation. CTR divides by the eigenvalue to give the
                            ' point's share of that factor. CTRA totals CTR for the block footer.
                            dTemp = dTemp + dIFactor(i, j) * dIFactor(i, j) / SS
                            COR(j) = dIFactor(i, j) * dIFactor(i, j) / SS
                            CTR(j) = dIFactor(i, j) * dIFactor(i, j) / dVal(j)
                            CTRA(j) = CTRA(j) + CTR(j)
                        Next

                        STR = STR & String.Format("{0,5}", i) & "|"
                        STR = STR & String.Format("{0,4}", Param.RowIden(i)) & "|"
                        STR = STR & String.Format("{0,4}", Int(1000 * dTemp + 0.5))
                        ' The same value, 1, is printed in this column for every point.
                        STR = STR & String.Format("{0,5}", 1)
                        STR = STR & String.Format("{0,4}", Int(1000 * SS1 / dTotalSS + 0.5)) & "|"

                        For j = 1 To NF
                            ' Int floors, so adding 0.5 rounds to the nearest integer: 0.4567
                            ' prints as 457, and -0.4567 prints as -457 because Int(-456.2) is
                            ' -457.
                            STR = STR & String.Format("{0,8}", Int(1000 * dIFactor(i, j) + 0.5))
                            STR = STR & String.Format("{0,4}", Int(1000 * COR(j) + 0.5))
                            STR = STR & String.Format("{0,4}", Int(1000 * CTR(j) + 0.5)) & "|"
                        Next

                        STR = STR & vbNewLine

                        dTotalCOR = dTotalCOR + SS1

                        ' After 50 lines in a block, the text is flushed to the file and a form
                        ' feed with repeated headings starts a new page, unless this was the
                        ' block's last point.
                        If nLine = 50 And i <> (nIden(k + 1)) Then
                            STR = STR & vbFormFeed & vbNewLine & LIN & SavSta(k) & LIN
                            nLine = 0
                            STAT.VSTOutput.WriteLine(STR)
                            STR = ""
                        End If
                    Next

                    ' The footer shows the point count, the block's share of total inertia and
                    ' each factor's summed contribution. CTRA is cleared so the next block starts
                    ' from zero.
                    STR = STR & LIN & "     |        |"
                    STR = STR & String.Format("{0,8}", m)
                    STR = STR & String.Format("{0,5}", Int(1000 * dTotalCOR / dTotalSS + 0.5)) & "|"

                    For j = 1 To NF
                        STR = STR & String.Format("{0,16}", Int(1000 * CTRA(j) + 0.5)) & "|"
                        CTRA(j) = 0
                    Next

                    STR = STR & vbNewLine & LIN
                    STAT.VSTOutput.WriteLine(STR)
                    STR = ""
                End If
            End If

            k = k + 1

        Loop Until k > 2

        STAT.VSTOutput.Write(STR)
        STR = ""

        '-------- JPRINT  Output(Dimension, Coordinates) of Relations between Variables and the Factors
        nIden(1) = 0
        ' The variables table reuses the same layout, with nIden now splitting active columns from
        ' supplementary ones.
        nIden(2) = NJP
        nIden(3) = NJ

        SavSta(1) = VstResources.mainres.GetString("str114") & PL
        SavSta(2) = VstResources.mainres.GetString("str115") & PL

        k = 1

        Do
            If (k And Param.JPrint) <> 0 Then
                Dim m, nLine As Integer
                m = 0
                dTotalCOR = 0
                nLine = 0

                If nIden(k) <> nIden(k + 1) Then
                    STR = STR & vbFormFeed & vbNewLine & LIN & SavSta(k) & LIN

                    For i = (nIden(k) + 1) To nIden(k + 1)
                        SS = 0
                        nLine = nLine + 1
                        m = m + 1

                        ' For a variable, SS sums its values over the active cases only. With
                        ' standardised data this is 1, so COR equals the squared coordinate.
                        For j = 1 To NIP
                            SS = SS + dXIJ(j, i) * dXIJ(j, i)
                        Next

                        SS1 = SS / NI

                        dTemp = 0

                        For j = 1 To NF
                            dTemp = dTemp + dJFactor(i, j) * dJFactor(i, j) / SS
                            COR(j) = dJFactor(i, j) * dJFactor(i, j) / SS
                            ' With standardised data, an active variable's CTR equals its squared
                            ' eigenvector component, because its coordinate is that component
                            ' times the root of the eigenvalue.
                            CTR(j) = dJFactor(i, j) * dJFactor(i, j) / dVal(j)
                            CTRA(j) = CTRA(j) + CTR(j)
                        Next

                        STR = STR & String.Format("{0,5}", i) & "|"
                        STR = STR & String.Format("{0,4}", Param.ColIden(i)) & "|"
                        STR = STR & String.Format("{0,4}", Int(1000 * dTemp + 0.5))
                        STR = STR & String.Format("{0,5}", 1)
                        STR = STR & String.Format("{0,4}", Int(1000 * SS1 / dTotalSS + 0.5)) & "|"

                        For j = 1 To NF
                            STR = STR & String.Format("{0,8}", Int(1000 * dJFactor(i, j) + 0.5))
                            STR = STR & String.Format("{0,4}", Int(1000 * COR(j) + 0.5))
                            STR = STR & String.Format("{0,4}", Int(1000 * CTR(j) + 0.5)) & "|"
                        Next

                        STR = STR & vbNewLine

                        dTotalCOR = dTotalCOR + SS1

                        If nLine = 50 And i <> (nIden(k + 1)) Then
                            STR = STR & vbFormFeed & vbNewLine & LIN & SavSta(k) & LIN
                            nLine = 0
                            STAT.VSTOutput.WriteLine(STR)
                            STR = ""
                        End If
                    Next

                    STR = STR & LIN & "     |        |"
                    STR = STR & String.Format("{0,8}", m)
                    STR = STR & String.Format("{0,5}", Int(1000 * dTotalCOR / dTotalSS + 0.5)) & "|"

                    For j = 1 To NF
                        STR = STR & String.Format("{0,16}", Int(1000 * CTRA(j) + 0.5)) & "|"
                        CTRA(j) = 0
                    Next

                    STR = STR & vbNewLine & LIN
                    STAT.VSTOutput.WriteLine(STR)
                    STR = ""
                End If
            End If

            k = k + 1

        Loop Until k > 2

        STAT.VSTOutput.WriteLine(STR)
        STR = ""

    End Function

    ''' <summary>
    ''' Calls the finalizer directly and then tells the garbage collector not to run it again for
    ''' this instance.
    ''' </summary>
    Public Sub Dispose()
        Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

End Class
