''' <summary>
''' Sorting, ranking and factorization routines over jagged arrays of Doubles. The sort routines
''' treat Matrix(n) as one variable whose elements are observations. They reorder every variable
''' together by the values of one key variable, using a Shell sort whose gaps halve. SortMatrixRank
''' expects a matrix already sorted on its key, while SortMatrixRankOnePass sorts first and then
''' ranks. InverseMatrix calls Cholesky on a symmetric matrix indexed from 1 to n and then inverts
''' the factor in the same storage, and Jacobi rotates the columns of a square matrix until they are
''' orthogonal. Most routines return False when an exception occurs.
''' </summary>
Module Matrix

#Region "Procedure Sort"

    Public Function SortMatrix(ByVal Matrix()() As Double, Optional ByVal keySort As Integer = 0) As Boolean
        Dim dW As Double
        Dim i, j, k, n, p, nn, s, t As Integer
        ' In_nXn is the last variable index and In_k the last observation index; every row is read
        ' as if it were as long as row 0.
        Dim In_nXn As Integer = Matrix.GetLength(0) - 1
        Dim In_k As Integer = Matrix(0).GetLength(0) - 1
        ' An out-of-range key falls back to variable 0 instead of failing.
        If keySort < 0 Or keySort > In_nXn Then keySort = 0

        Try

            t = 1
            ' t becomes the smallest power of two above In_k, for example 8 when In_k = 5.
            Do : t = t + t : Loop While t <= In_k
            s = t - 1
            Do
                ' s / 2 is a Double, and storing it in the Integer rounds half to even. From 7 the
                ' gaps run 4, 2, 1, and then 0.5 rounds to 0, which ends the sort.
                s = s / 2
                If s = 0 Then Exit Do
                p = In_k - s
                For i = 0 To p
                    j = i + s
                    ' Gapped insertion walks back from position i in steps of s, swapping while
                    ' the later key is not greater, and stops at the first pair already in order.
                    Do
                        j = j - s
                        If j < 0 Then Exit Do
                        k = j + s
                        ' Because the test is <=, equal keys are exchanged too, so ties do not
                        ' keep their input order.
                        If Matrix(keySort)(k) <= Matrix(keySort)(j) Then
                            ' Swapping every variable at positions j and k keeps each
                            ' observation's values together.
                            For n = 0 To In_nXn
                                dW = Matrix(n)(j)
                                Matrix(n)(j) = Matrix(n)(k)
                                Matrix(n)(k) = dW
                            Next
                        Else
                            Exit Do
                        End If
                    Loop
                Next
            Loop

            Return True

        Catch ex As Exception
            ' After SetMessage the function ends without a Return, so the caller gets False.
            SetMessage(ex)
        End Try

    End Function


    ''' <summary>
    ''' Runs the same Shell sort as SortMatrix on one vector, ascending and in place. An exception
    ''' is discarded and the result is then False.
    ''' </summary>
    Public Function SortVector(ByVal Vector() As Double) As Boolean
        Dim dW As Double
        Dim i, j, k, nn, n, nm, p, s As Integer
        Dim In_k As Integer = Vector.Length - 1

        Try

            s = 1
            Do : s = s + s : Loop While s <= In_k
            p = s - 1

            Do
                p = p / 2
                If p = 0 Then Exit Do
                n = In_k - p
                For i = 0 To n
                    j = i + p
                    Do
                        j = j - p
                        If j < 0 Then Exit Do
                        k = j + p
                        If Vector(k) <= Vector(j) Then
                            dW = Vector(j)
                            Vector(j) = Vector(k)
                            Vector(k) = dW
                        Else
                            Exit Do
                        End If
                    Loop
                Next
            Loop

            Return True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Writes the 1-based rank of each observation into variable keyRank and does not sort, so the
    ''' key must already be ascending, as SortMatrix leaves it. Equal neighbours share the mean of
    ''' their positions.
    ''' </summary>
    Public Function SortMatrixRank(ByVal Matrix()() As Double, Optional ByVal keySort As Integer = 0, Optional ByVal keyRank As Integer = -1) As Boolean

        Dim i, Count, R As Integer
        Dim Ties As Boolean     'Si ties=True Egalite entre plusieurs valeurs
        Dim Rank As Double
        Dim In_nXn As Integer = Matrix.GetLength(0) - 1
        Dim In_k As Integer = Matrix(0).GetLength(0) - 1
        If keySort < 0 Or keySort > In_nXn Then keySort = 0
        ' A missing or invalid keyRank defaults to variable 1. With a single variable there is
        ' nowhere to write, and the next line returns False.
        If keyRank < 0 Or keyRank > In_nXn Then keyRank = 1

        If In_nXn < 1 Then Return False

        Try


            i = 0
            Do

                Ties = False
                R = i
                Rank = i + 1

                If i < In_k Then
                    ' For keys 3, 5, 5, 5, 8, the run starting at index 1 begins at rank 2 and
                    ' gains 0.5 per extra tie, reaching 3, which is the mean of ranks 2, 3 and 4.
                    Do While Matrix(keySort)(i) = Matrix(keySort)(i + 1)
                        Rank += 0.5
                        i += 1
                        Ties = True
                        ' Stopping at the last index keeps i + 1 from being read past the end.
                        If i = In_k Then Exit Do
                    Loop
                End If

                If Ties = True Then
                    For Count = R To i
                        Matrix(keyRank)(Count) = Rank
                    Next
                Else
                    Matrix(keyRank)(i) = Rank
                End If

                ' Steps past the last element of the run, or past the single element just ranked.
                i += 1
            Loop While i <= In_k

            Return True

        Catch ex As Exception
            SetMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' Sorts on keySort like SortMatrix and then ranks like SortMatrixRank, tracking in Ord where
    ''' each sorted element came from.
    ''' </summary>
    Public Function SortMatrixRankOnePass(ByVal Matrix()() As Double, Optional ByVal keySort As Integer = 0, Optional ByVal keyRank As Integer = -1) As Boolean
        Dim dW As Double
        Dim i, Count, R As Integer
        Dim Ties As Boolean     'Si ties=True Egalite entre plusieurs valeurs
        Dim Rank As Double
        Dim j, k, n, p, s, t, nn, m As Integer
        Dim In_nXn As Integer = Matrix.GetLength(0) - 1
        Dim In_k As Integer = Matrix(0).GetLength(0) - 1
        If keySort < 0 Or keySort > In_nXn Then keySort = 0
        If keySort < 0 Or keySort > In_nXn Then keySort = 0
        If keyRank < 0 Or keyRank > In_nXn Then keyRank = 1

        If In_nXn < 1 Then Return False

        ' Ord(j) holds the index that position j had before the sort, and it is swapped in step
        ' with the rows.
        Dim Ord(In_k) As Integer

        Try

            'Initialisation sequentielle de Ord()
            For j = 0 To In_k
                Ord(j) = j
            Next

            'Tri par insertion
            m = 1
            Do : m = m + m : Loop While m <= In_k
            p = m - 1
            Do
                p = p / 2
                If p = 0 Then Exit Do
                nn = In_k - p
                For n = 0 To nn
                    j = n + p
                    Do
                        j = j - p
                        If j < 0 Then Exit Do
                        k = j + p
                        If Matrix(keySort)(k) <= Matrix(keySort)(j) Then
                            t = Ord(j)
                            Ord(j) = Ord(k)
                            Ord(k) = t

                            For i = 0 To In_nXn
                                dW = Matrix(i)(j)
                                Matrix(i)(j) = Matrix(i)(k)
                                Matrix(i)(k) = dW
                            Next
                        Else
                            Exit Do
                        End If
                    Loop
                Next
            Loop

            'Ranking
            j = 0
            Do

                Ties = False
                R = j
                Rank = j + 1

                If j < In_k Then
                    Do While Matrix(keySort)(j) = Matrix(keySort)(j + 1)
                        Rank += 0.5
                        j += 1
                        Ties = True
                        If j = In_k Then Exit Do
                    Loop
                End If

                If Ties = True Then
                    For Count = R To j
                        ' The rank goes to index Ord(Count), which is the element's position
                        ' before the sort, not its current place in the reordered matrix.
                        Matrix(keyRank)(Ord(Count)) = Rank
                    Next
                Else
                    Matrix(keyRank)(Ord(j)) = Rank
                End If

                j += 1
            Loop While j <= In_k

            Return True

        Catch
        End Try

    End Function

    ''' <summary>
    ''' Sorts the vector in place and returns, for each run of equal values in sorted order, the
    ''' number of elements in that run. Values without a duplicate add nothing.
    ''' </summary>
    Public Function SortVectorGetTies(ByVal Vector() As Double) As Integer()
        Dim dW As Double
        Dim i, j, k, nn, n, nm, p, s As Integer
        Dim In_k As Integer = Vector.Length - 1

        Try

            s = 1
            Do : s = s + s : Loop While s <= In_k
            p = s - 1

            Do
                p = p / 2
                If p = 0 Then Exit Do
                n = In_k - p
                For i = 0 To n
                    j = i + p
                    Do
                        j = j - p
                        If j < 0 Then Exit Do
                        k = j + p
                        If Vector(k) <= Vector(j) Then
                            dW = Vector(j)
                            Vector(j) = Vector(k)
                            Vector(k) = dW
                        Else
                            Exit Do
                        End If
                    Loop
                Next
            Loop

            i = 0
            Dim c As Integer = 0
            ' Ties is sized for the worst case and is cut to the c runs found afterwards.
            Dim Ties(In_k) As Integer

            Do

                i += 1
                If Vector(i) = Vector(i - 1) Then

                    c += 1
                    ' For 2, 2, 2, 5, the first equal pair sets the count to 1. The inner loop
                    ' then adds one for each index matching its predecessor, starting again at
                    ' that same pair, which gives 3.
                    Ties(c - 1) += 1

                    Do While Vector(i) = Vector(i - 1)
                        Ties(c - 1) += 1
                        i += 1
                        ' Leaving with i > In_k also ends the outer loop, because its Until test
                        ' is then true.
                        If i > In_k Then Exit Do
                    Loop

                End If

            Loop Until i >= In_k

            ' With no ties c is 0, and this leaves an empty array.
            ReDim Preserve Ties(c - 1)

            Return Ties

        Catch
            ' Any exception returns Nothing, including the read past the end when the vector has
            ' one element.
            Return Nothing
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Replaces rows and columns 1 to n of dW with the inverse of the symmetric matrix held there;
    ''' index 0 is never touched. Det and NRang come from Cholesky.
    ''' </summary>
    Public Function InverseMatrix(ByVal n As Integer, ByRef dW()() As Double, ByRef NRang As Integer, ByRef Det As Double, ByRef KMode As Integer, Optional ByVal epsi As Double = 0.00000001) As Boolean
        Dim X As Double
        Dim i, j, k, r, kk, l As Integer

        Try
            If Cholesky(dW, n, NRang, Det, KMode, epsi) = False Then Return False
            If KMode <> 0 Then Return False
            ' Cholesky leaves L in the lower triangle with zeros above it. This pass walks columns
            ' kk from n down to 1 and builds the inverse of L's transpose in the upper triangle.
            For k = 1 To n
                kk = n + 1 - k
                If dW(kk)(kk) <> 0 Then
                    ' The diagonal is inverted first, because it feeds every entry above it in
                    ' column kk.
                    dW(kk)(kk) = 1 / dW(kk)(kk)
                    For r = k To n
                        l = n + 1 - r
                        If l <> kk Then
                            X = 0
                            ' Rows l descend from kk - 1, so dW(i)(kk) for l < i < kk is already
                            ' an inverse entry. dW(l)(l) is still L's diagonal, because smaller
                            ' columns are processed later.
                            For i = l + 1 To kk
                                X = X - dW(i)(l) * dW(i)(kk)
                            Next
                            If dW(l)(l) = 0 Then
                                dW(l)(kk) = 0
                            Else
                                dW(l)(kk) = X / dW(l)(l)
                            End If
                        End If
                    Next
                Else
                    ' A zero pivot zeroes row kk up to the diagonal. The column above it is still
                    ' zero from Cholesky, so that variable contributes nothing to the result.
                    For i = 1 To kk
                        dW(kk)(i) = 0
                    Next
                End If
            Next

            ' Multiplies the upper inverse by its own transpose, giving the inverse of L times L
            ' transposed. Entries of row r at or right of i are read before they are overwritten,
            ' and each result is mirrored into the lower half.
            For r = 1 To n
                For i = r To n
                    X = 0
                    For j = i To n
                        X = X + dW(r)(j) * dW(i)(j)
                    Next
                    dW(r)(i) = X
                    dW(i)(r) = X
                Next
            Next

            Return True

        Catch ex As Exception
            SetMessage(ex)
        End Try


    End Function

    ''' <summary>
    ''' Factors the symmetric matrix in rows and columns 1 to n into L times its transpose, in place
    ''' and row by row. It reads only the lower triangle and zeroes the upper; Det gets the product
    ''' of pivots and NRang the count of nonzero pivots.
    ''' </summary>
    Public Function Cholesky(ByRef dW()() As Double, ByVal n As Integer, ByRef NRang As Integer, ByRef Det As Double, ByRef KMode As Integer, Optional ByVal EPSILON As Double = 0.00000001) As Boolean
        Dim X, Eps As Double
        Dim i, k, j, Ly As Integer

        Try
            KMode = 0
            NRang = n
            Det = 1
            For j = 1 To n
                For k = 1 To j
                    X = dW(j)(k)
                    ' When this loop ends i equals k, so dW(k)(i) below is the diagonal L(k,k).
                    For i = 1 To k - 1
                        X = X - dW(j)(i) * dW(k)(i)
                    Next
                    ' On the diagonal k stays equal to j, and the pivot test below relies on that.
                    If j = k Then Exit For
                    dW(k)(j) = 0
                    If dW(k)(i) = 0 Then
                        dW(j)(k) = 0
                    Else
                        dW(j)(k) = X / dW(k)(i)
                    End If
                Next

                ' dW(j)(k) still holds the original diagonal entry, so a pivot counts as zero
                ' below EPSILON times that entry. For the matrix 4, 2 / 2, 5 the pivots are 4 and
                ' 5 - 1 = 4, giving L = 2, 0 / 1, 2 and Det = 16.
                Eps = Math.Abs(EPSILON * dW(j)(k))
                If Math.Abs(X) <= Eps Then
                    dW(j)(k) = 0
                    Det = 0
                    NRang -= 1
                Else
                    If X < 0 Then
                        ' A negative pivot means the matrix is not positive semidefinite, and
                        ' KMode = 1 reports this.
                        KMode = 1
                        Return False
                    End If
                    Det = Det * X
                    dW(j)(k) = Math.Sqrt(X)
                End If
            Next
            Return True

        Catch ex As Exception
            SetMessage(ex)
        End Try


    End Function

    ''' <summary>
    ''' The same for a rectangular matrix, as the analysis engines hold it: element (i, j) is (i)(j).
    ''' </summary>
    Public Function Jacobi(ByRef EVectors(,) As Double, ByRef EValues() As Double, ByVal N As Integer, Optional ByVal EPSILON As Double = 0.0000001) As Boolean
        Dim i, j As Integer
        ' Copies the rectangular array into jagged rows and runs the jagged version. The rotated
        ' columns are then copied back into the caller's array.
        Dim V(EVectors.GetUpperBound(0))() As Double
        For i = 0 To V.Length - 1
            V(i) = New Double(EVectors.GetUpperBound(1)) {}
            For j = 0 To V(i).Length - 1 : V(i)(j) = EVectors(i, j) : Next
        Next
        Jacobi = Jacobi(V, EValues, N, EPSILON)
        For i = 0 To V.Length - 1
            For j = 0 To V(i).Length - 1 : EVectors(i, j) = V(i)(j) : Next
        Next
    End Function

    ''' <summary>
    ''' Rotates pairs of columns of the N by N matrix until every pair is orthogonal. It then
    ''' returns each column's length in EValues and scales the columns to unit length.
    ''' </summary>
    Public Function Jacobi(ByRef EVectors()() As Double, ByRef EValues() As Double, ByVal N As Integer, Optional ByVal EPSILON As Double = 0.0000001) As Boolean
        Dim A, B, C, D, Sine As Double
        Dim i, j, k, Ite As Integer
        Dim Norm As Double = N
        Dim SumOfSquares As Double
        Dim Critere As Double = 0
        Dim Tolerance As Double
        Dim MaxIte As Integer
        'le vecteur des valeur propre est associé aux vecteur proper
        For i = 0 To N - 1
            For j = 0 To N - 1
                Critere = Critere + (EVectors(i)(j) * EVectors(i)(j))
            Next
        Next
        ' Tolerance scales EPSILON by the mean squared column length, so orthogonality is judged
        ' relative to the matrix's size.
        Tolerance = EPSILON * Critere / Norm
        ' MaxIte is the number of column pairs, 6 for N = 4. Any rotation resets Ite, so the loop
        ' ends only after that many consecutive pairs need none; with N = 1 there is no pair and
        ' one pass ends it.
        MaxIte = CInt(N * (N - 1) / 2)
        Ite = MaxIte
        Do
            For j = 0 To N - 2
                For k = j + 1 To N - 1
                    Critere = 0
                    SumOfSquares = 0
                    For i = 0 To N - 1
                        Critere = Critere + EVectors(i)(j) * EVectors(i)(k)
                        ' SumOfSquares is the squared length of column j minus that of column k,
                        ' formed as (a+b)(a-b).
                        SumOfSquares = SumOfSquares + (EVectors(i)(j) + EVectors(i)(k)) * (EVectors(i)(j) - EVectors(i)(k))
                    Next
                    A = Critere * 2
                    B = Math.Abs(A)
                    ' A pair is left alone only when it is nearly orthogonal and column j is at
                    ' least as long as k. Rotations therefore also order the columns by decreasing
                    ' length.
                    If B < Tolerance AndAlso SumOfSquares >= 0 Then
                        Ite = Ite - 1
                        If Ite <= 0 Then Exit Do
                    Else
                        C = Math.Abs(SumOfSquares)
                        ' Gets the cosine and sine of twice the angle, whose tangent is B / C.
                        ' Dividing by the larger of the two keeps D at most 1.
                        If B <= C Then
                            D = B / C
                            Critere = +1 / (Math.Sqrt(1 + D ^ 2))
                            Sine = D * Critere
                        Else
                            D = C / B
                            Sine = +1 / Math.Sqrt(1 + D ^ 2)
                            Critere = D * Sine
                        End If
                        ' Half-angle formulas turn these into the cosine and sine of the angle
                        ' itself.
                        Critere = Math.Sqrt((1 + Critere) / 2)
                        Sine = Sine / (2 * Critere)
                        ' When column k is longer, cosine and sine are exchanged, which turns the
                        ' angle into 90 degrees minus itself. Columns (1, 0) and (1, 1) get cosine
                        ' 0.526 and sine 0.851, becoming (1.377, 0.851) and (-0.325, 0.526), whose
                        ' dot product is about zero.
                        If SumOfSquares < 0 Then
                            B = Critere
                            Critere = Sine
                            Sine = B
                        End If
                        If A < 0 Then Sine = -Sine
                        For i = 0 To N - 1
                            B = EVectors(i)(j)
                            EVectors(i)(j) = B * Critere + EVectors(i)(k) * Sine
                            EVectors(i)(k) = -B * Sine + EVectors(i)(k) * Critere
                        Next
                        Ite = MaxIte
                    End If
                Next
            Next
        Loop Until Ite <= 0

        ' After convergence, each column's length goes to EValues and is then divided out of that
        ' column.
        For j = 0 To N - 1
            EValues(j) = 0
            For i = 0 To N - 1
                EValues(j) = EValues(j) + EVectors(i)(j) * EVectors(i)(j)
            Next
            EValues(j) = Math.Sqrt(EValues(j))
        Next
        For j = 0 To N - 1
            For i = 0 To N - 1
                EVectors(i)(j) = EVectors(i)(j) / EValues(j)
            Next
        Next
        Return True
    End Function



End Module
